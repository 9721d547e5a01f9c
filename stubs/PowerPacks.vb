' Stand-in for the Visual Basic PowerPacks (Microsoft.VisualBasic.PowerPacks), which are not to be
' had here: a ShapeContainer that draws its line shapes, and PrintForm, which prints an image of a
' form's client area through a PrintDocument.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Friend container As ShapeContainer
        Public Property Name As String = ""
        Private pVisible As Boolean = True

        Public Property Visible As Boolean
            Get
                Return pVisible
            End Get
            Set(ByVal value As Boolean)
                pVisible = value
                If container IsNot Nothing Then container.Invalidate()
            End Set
        End Property

        Public Sub Show()
            Visible = True
        End Sub

        Public Sub Hide()
            Visible = False
        End Sub

        Friend MustOverride Sub draw(ByVal g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1

        Friend Overrides Sub draw(ByVal g As Graphics)
            Using p As New Pen(BorderColor, BorderWidth)
                g.DrawLine(p, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)
        Private ReadOnly owner As ShapeContainer

        Public Sub New(ByVal container As ShapeContainer)
            owner = container
        End Sub

        Public Sub AddRange(ByVal shapes() As Shape)
            For Each s As Shape In shapes
                s.container = owner
                Add(s)
            Next
            owner.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' A transparent control that draws its visible shapes over its parent's background.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
            Shapes = New ShapeCollection(Me)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                If s.Visible Then s.draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace

Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            ClientAreaOnly = 2
        End Enum

        Public Property Form As Form
        Public Property DocumentName As String = "document"
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrinterSettings As PrinterSettings
        Public Property PrintFileName As String

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Captures the form's client area and prints it, fitted to the page margins, by
        ''' PrintAction: to a preview dialog, to the printer, or to PrintFileName.
        ''' </summary>
        Public Sub Print(ByVal printForm As Form, ByVal printFlags As PrintOption)
            ' The client area as it stands on the screen, children included, once the paints that
            ' clear a menu or dialog just closed have run; a part off the screen stays blank.
            Application.DoEvents()
            ' Print ignores printFlags and always captures only the client area, whereas the
            ' library's PrintForm also offers full-window and scrollable captures chosen by that
            ' argument.
            Dim image As New Bitmap(Math.Max(1, printForm.ClientSize.Width), Math.Max(1, printForm.ClientSize.Height))
            Dim area As New Rectangle(printForm.PointToScreen(Point.Empty), image.Size)
            Dim shown As Rectangle = Rectangle.Intersect(area, Screen.FromControl(printForm).Bounds)
            Using g As Graphics = Graphics.FromImage(image)
                g.Clear(printForm.BackColor)
                If Not shown.IsEmpty Then g.CopyFromScreen(shown.Location, New Point(shown.X - area.X, shown.Y - area.Y), shown.Size)
            End Using
            Using document As New PrintDocument
                document.DocumentName = DocumentName
                If PrinterSettings IsNot Nothing Then document.PrinterSettings = PrinterSettings
                document.DefaultPageSettings = document.PrinterSettings.DefaultPageSettings
                AddHandler document.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim scale As Single = Math.Min(e.MarginBounds.Width / image.Width, e.MarginBounds.Height / image.Height)
                        e.Graphics.DrawImage(image, e.MarginBounds.X, e.MarginBounds.Y, image.Width * scale, image.Height * scale)
                    End Sub
                Select Case PrintAction
                    Case PrintAction.PrintToPreview
                        Using preview As New PrintPreviewDialog
                            preview.Document = document
                            preview.ShowDialog()
                        End Using
                    ' Here the file name goes to the printer's own print-to-file, so what the file
                    ' holds depends on the printer driver; the library's PrintForm writes an
                    ' Encapsulated PostScript file instead.
                    Case PrintAction.PrintToFile
                        document.PrinterSettings.PrintToFile = True
                        document.PrinterSettings.PrintFileName = PrintFileName
                        document.Print()
                    Case Else
                        document.Print()
                End Select
            End Using
            image.Dispose()
        End Sub
    End Class

End Namespace
