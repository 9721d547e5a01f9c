<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TroubleshootDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TroubleshootDialog))
        Me.StartButton = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.commBox3 = New System.Windows.Forms.TextBox()
        Me.commBox2 = New System.Windows.Forms.TextBox()
        Me.commBox1 = New System.Windows.Forms.TextBox()
        Me.commBox4 = New System.Windows.Forms.TextBox()
        Me.commBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.freqBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.freqBox2 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.pdBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.rfBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.rfBox2 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.lockBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.lockBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.vcoBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.vcoBox2 = New System.Windows.Forms.TextBox()
        Me.vcoBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.vcoBox4 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.pllBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.pllBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.pllBox3 = New System.Windows.Forms.TextBox()
        Me.lockBox3 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'StartButton
        '
        Me.StartButton.Location = New System.Drawing.Point(8, 8)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(67, 23)
        Me.StartButton.TabIndex = 0
        Me.StartButton.Text = "Start"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(88, 8)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(448, 24)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "Press ""Start"" to troubleshoot common setup problems."
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.SetColumnSpan(Me.TextBox2, 2)
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(528, 20)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = "Communications"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 418.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.commBox3, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.commBox2, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.commBox1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.commBox4, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.commBox5, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox5, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox9, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox8, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox19, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox7, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(8, 40)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(528, 120)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'commBox3
        '
        Me.commBox3.BackColor = System.Drawing.SystemColors.Control
        Me.commBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.commBox3.Location = New System.Drawing.Point(110, 60)
        Me.commBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.commBox3.Multiline = True
        Me.commBox3.Name = "commBox3"
        Me.commBox3.Size = New System.Drawing.Size(418, 20)
        Me.commBox3.TabIndex = 2
        '
        'commBox2
        '
        Me.commBox2.BackColor = System.Drawing.SystemColors.Control
        Me.commBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.commBox2.Location = New System.Drawing.Point(110, 40)
        Me.commBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.commBox2.Multiline = True
        Me.commBox2.Name = "commBox2"
        Me.commBox2.Size = New System.Drawing.Size(418, 20)
        Me.commBox2.TabIndex = 2
        '
        'commBox1
        '
        Me.commBox1.BackColor = System.Drawing.SystemColors.Control
        Me.commBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.commBox1.Location = New System.Drawing.Point(110, 20)
        Me.commBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.commBox1.Multiline = True
        Me.commBox1.Name = "commBox1"
        Me.commBox1.Size = New System.Drawing.Size(418, 20)
        Me.commBox1.TabIndex = 2
        '
        'commBox4
        '
        Me.commBox4.BackColor = System.Drawing.SystemColors.Control
        Me.commBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.commBox4.Location = New System.Drawing.Point(110, 80)
        Me.commBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.commBox4.Multiline = True
        Me.commBox4.Name = "commBox4"
        Me.commBox4.Size = New System.Drawing.Size(418, 20)
        Me.commBox4.TabIndex = 2
        '
        'commBox5
        '
        Me.commBox5.BackColor = System.Drawing.SystemColors.Control
        Me.commBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.commBox5.Location = New System.Drawing.Point(110, 100)
        Me.commBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.commBox5.Multiline = True
        Me.commBox5.Name = "commBox5"
        Me.commBox5.Size = New System.Drawing.Size(418, 20)
        Me.commBox5.TabIndex = 2
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox5.Location = New System.Drawing.Point(0, 100)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(110, 20)
        Me.TextBox5.TabIndex = 2
        Me.TextBox5.Text = "CALTEZA Power?"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox9.Location = New System.Drawing.Point(0, 80)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(110, 20)
        Me.TextBox9.TabIndex = 2
        Me.TextBox9.Text = "CALTEZA?"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox8.Location = New System.Drawing.Point(0, 60)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(110, 20)
        Me.TextBox8.TabIndex = 2
        Me.TextBox8.Text = "DC590" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox19.Location = New System.Drawing.Point(0, 40)
        Me.TextBox19.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(110, 20)
        Me.TextBox19.TabIndex = 2
        Me.TextBox19.Text = "Comm Enabled?"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox7.Location = New System.Drawing.Point(0, 20)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(110, 20)
        Me.TextBox7.TabIndex = 2
        Me.TextBox7.Text = "DC590 Drivers?"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 418.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox11, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.freqBox1, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox13, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox14, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.freqBox2, 1, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(8, 168)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(528, 60)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel3.SetColumnSpan(Me.TextBox11, 2)
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.SystemColors.Highlight
        Me.TextBox11.Location = New System.Drawing.Point(0, 0)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(528, 20)
        Me.TextBox11.TabIndex = 2
        Me.TextBox11.Text = "Frequency Plan"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'freqBox1
        '
        Me.freqBox1.BackColor = System.Drawing.SystemColors.Control
        Me.freqBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.freqBox1.Location = New System.Drawing.Point(110, 20)
        Me.freqBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.freqBox1.Multiline = True
        Me.freqBox1.Name = "freqBox1"
        Me.freqBox1.Size = New System.Drawing.Size(418, 20)
        Me.freqBox1.TabIndex = 2
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox13.Location = New System.Drawing.Point(0, 20)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(110, 20)
        Me.TextBox13.TabIndex = 2
        Me.TextBox13.Text = "Fref & Fpfd"
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox14.Location = New System.Drawing.Point(0, 40)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(110, 20)
        Me.TextBox14.TabIndex = 2
        Me.TextBox14.Text = "Fvco and Frf"
        '
        'freqBox2
        '
        Me.freqBox2.BackColor = System.Drawing.SystemColors.Control
        Me.freqBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.freqBox2.Location = New System.Drawing.Point(110, 40)
        Me.freqBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.freqBox2.Multiline = True
        Me.freqBox2.Name = "freqBox2"
        Me.freqBox2.Size = New System.Drawing.Size(418, 20)
        Me.freqBox2.TabIndex = 2
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 418.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox3, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.pdBox1, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox17, 0, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(8, 240)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(528, 40)
        Me.TableLayoutPanel4.TabIndex = 3
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel4.SetColumnSpan(Me.TextBox3, 2)
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.TextBox3.Location = New System.Drawing.Point(0, 0)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(528, 20)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "Power Down"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pdBox1
        '
        Me.pdBox1.BackColor = System.Drawing.SystemColors.Control
        Me.pdBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pdBox1.Location = New System.Drawing.Point(110, 20)
        Me.pdBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.pdBox1.Multiline = True
        Me.pdBox1.Name = "pdBox1"
        Me.pdBox1.Size = New System.Drawing.Size(418, 20)
        Me.pdBox1.TabIndex = 2
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox17.Location = New System.Drawing.Point(0, 20)
        Me.TextBox17.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(110, 20)
        Me.TextBox17.TabIndex = 2
        Me.TextBox17.Text = "all bits"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 418.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox4, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.rfBox1, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox20, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox21, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.rfBox2, 1, 2)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(8, 384)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(528, 60)
        Me.TableLayoutPanel5.TabIndex = 3
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel5.SetColumnSpan(Me.TextBox4, 2)
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.TextBox4.Location = New System.Drawing.Point(0, 0)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(528, 20)
        Me.TextBox4.TabIndex = 2
        Me.TextBox4.Text = "RF Output"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rfBox1
        '
        Me.rfBox1.BackColor = System.Drawing.SystemColors.Control
        Me.rfBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rfBox1.Location = New System.Drawing.Point(110, 20)
        Me.rfBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.rfBox1.Multiline = True
        Me.rfBox1.Name = "rfBox1"
        Me.rfBox1.Size = New System.Drawing.Size(418, 20)
        Me.rfBox1.TabIndex = 2
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox20.Location = New System.Drawing.Point(0, 20)
        Me.TextBox20.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(110, 20)
        Me.TextBox20.TabIndex = 2
        Me.TextBox20.Text = "MUTE?"
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox21.Location = New System.Drawing.Point(0, 40)
        Me.TextBox21.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(110, 20)
        Me.TextBox21.TabIndex = 2
        Me.TextBox21.Text = "RFO"
        '
        'rfBox2
        '
        Me.rfBox2.BackColor = System.Drawing.SystemColors.Control
        Me.rfBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rfBox2.Location = New System.Drawing.Point(110, 40)
        Me.rfBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.rfBox2.Multiline = True
        Me.rfBox2.Name = "rfBox2"
        Me.rfBox2.Size = New System.Drawing.Size(418, 20)
        Me.rfBox2.TabIndex = 2
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 418.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TextBox23, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lockBox1, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TextBox25, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TextBox26, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.lockBox2, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TextBox12, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.lockBox3, 1, 3)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(8, 456)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(528, 80)
        Me.TableLayoutPanel6.TabIndex = 3
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel6.SetColumnSpan(Me.TextBox23, 2)
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.SystemColors.Highlight
        Me.TextBox23.Location = New System.Drawing.Point(0, 0)
        Me.TextBox23.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(528, 20)
        Me.TextBox23.TabIndex = 2
        Me.TextBox23.Text = "Lock Detector"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lockBox1
        '
        Me.lockBox1.BackColor = System.Drawing.SystemColors.Control
        Me.lockBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lockBox1.Location = New System.Drawing.Point(110, 20)
        Me.lockBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.lockBox1.Multiline = True
        Me.lockBox1.Name = "lockBox1"
        Me.lockBox1.Size = New System.Drawing.Size(418, 20)
        Me.lockBox1.TabIndex = 2
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox25.Location = New System.Drawing.Point(0, 20)
        Me.TextBox25.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(110, 20)
        Me.TextBox25.TabIndex = 2
        Me.TextBox25.Text = "LKEN"
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox26.Location = New System.Drawing.Point(0, 40)
        Me.TextBox26.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(110, 20)
        Me.TextBox26.TabIndex = 2
        Me.TextBox26.Text = "LKWIN"
        '
        'lockBox2
        '
        Me.lockBox2.BackColor = System.Drawing.SystemColors.Control
        Me.lockBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lockBox2.Location = New System.Drawing.Point(110, 40)
        Me.lockBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.lockBox2.Multiline = True
        Me.lockBox2.Name = "lockBox2"
        Me.lockBox2.Size = New System.Drawing.Size(418, 20)
        Me.lockBox2.TabIndex = 2
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox12.Location = New System.Drawing.Point(0, 60)
        Me.TextBox12.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(110, 20)
        Me.TextBox12.TabIndex = 2
        Me.TextBox12.Text = "Locked?"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 418.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox6, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.vcoBox1, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox29, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox30, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.vcoBox2, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.vcoBox3, 1, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox33, 0, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.TextBox34, 0, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.vcoBox4, 1, 4)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(8, 568)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 6
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(528, 100)
        Me.TableLayoutPanel7.TabIndex = 3
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel7.SetColumnSpan(Me.TextBox6, 2)
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.SystemColors.Highlight
        Me.TextBox6.Location = New System.Drawing.Point(0, 0)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(528, 20)
        Me.TextBox6.TabIndex = 2
        Me.TextBox6.Text = "VCO Settings"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vcoBox1
        '
        Me.vcoBox1.BackColor = System.Drawing.SystemColors.Control
        Me.vcoBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.vcoBox1.Location = New System.Drawing.Point(110, 20)
        Me.vcoBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.vcoBox1.Multiline = True
        Me.vcoBox1.Name = "vcoBox1"
        Me.vcoBox1.Size = New System.Drawing.Size(418, 20)
        Me.vcoBox1.TabIndex = 2
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox29.Location = New System.Drawing.Point(0, 20)
        Me.TextBox29.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox29.Multiline = True
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(110, 20)
        Me.TextBox29.TabIndex = 2
        Me.TextBox29.Text = "Auto CAL"
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox30.Location = New System.Drawing.Point(0, 40)
        Me.TextBox30.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(110, 20)
        Me.TextBox30.TabIndex = 2
        Me.TextBox30.Text = "CAL'd?"
        '
        'vcoBox2
        '
        Me.vcoBox2.BackColor = System.Drawing.SystemColors.Control
        Me.vcoBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.vcoBox2.Location = New System.Drawing.Point(110, 40)
        Me.vcoBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.vcoBox2.Multiline = True
        Me.vcoBox2.Name = "vcoBox2"
        Me.vcoBox2.Size = New System.Drawing.Size(418, 20)
        Me.vcoBox2.TabIndex = 2
        '
        'vcoBox3
        '
        Me.vcoBox3.BackColor = System.Drawing.SystemColors.Control
        Me.vcoBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.vcoBox3.Location = New System.Drawing.Point(110, 60)
        Me.vcoBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.vcoBox3.Multiline = True
        Me.vcoBox3.Name = "vcoBox3"
        Me.vcoBox3.Size = New System.Drawing.Size(418, 20)
        Me.vcoBox3.TabIndex = 2
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox33.Location = New System.Drawing.Point(0, 60)
        Me.TextBox33.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox33.Multiline = True
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(110, 20)
        Me.TextBox33.TabIndex = 2
        Me.TextBox33.Text = "B Divider"
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox34.Location = New System.Drawing.Point(0, 80)
        Me.TextBox34.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox34.Multiline = True
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(110, 20)
        Me.TextBox34.TabIndex = 2
        Me.TextBox34.Text = "ALC"
        '
        'vcoBox4
        '
        Me.vcoBox4.BackColor = System.Drawing.SystemColors.Control
        Me.vcoBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.vcoBox4.Location = New System.Drawing.Point(110, 80)
        Me.vcoBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.vcoBox4.Multiline = True
        Me.vcoBox4.Name = "vcoBox4"
        Me.vcoBox4.Size = New System.Drawing.Size(418, 20)
        Me.vcoBox4.TabIndex = 2
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 418.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.TextBox38, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.pllBox1, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.TextBox40, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.TextBox41, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.pllBox2, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.TextBox10, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.pllBox3, 1, 3)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(8, 288)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 5
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(528, 80)
        Me.TableLayoutPanel8.TabIndex = 3
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel8.SetColumnSpan(Me.TextBox38, 2)
        Me.TextBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox38.ForeColor = System.Drawing.SystemColors.Highlight
        Me.TextBox38.Location = New System.Drawing.Point(0, 0)
        Me.TextBox38.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox38.Multiline = True
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(528, 20)
        Me.TextBox38.TabIndex = 2
        Me.TextBox38.Text = "Charge Pump"
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pllBox1
        '
        Me.pllBox1.BackColor = System.Drawing.SystemColors.Control
        Me.pllBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pllBox1.Location = New System.Drawing.Point(110, 20)
        Me.pllBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.pllBox1.Multiline = True
        Me.pllBox1.Name = "pllBox1"
        Me.pllBox1.Size = New System.Drawing.Size(418, 20)
        Me.pllBox1.TabIndex = 2
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox40.Location = New System.Drawing.Point(0, 20)
        Me.TextBox40.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox40.Multiline = True
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(110, 20)
        Me.TextBox40.TabIndex = 2
        Me.TextBox40.Text = "CPRST and CPMID"
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox41.Location = New System.Drawing.Point(0, 40)
        Me.TextBox41.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(110, 20)
        Me.TextBox41.TabIndex = 2
        Me.TextBox41.Text = "CPUP and CPDN"
        '
        'pllBox2
        '
        Me.pllBox2.BackColor = System.Drawing.SystemColors.Control
        Me.pllBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pllBox2.Location = New System.Drawing.Point(110, 40)
        Me.pllBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.pllBox2.Multiline = True
        Me.pllBox2.Name = "pllBox2"
        Me.pllBox2.Size = New System.Drawing.Size(418, 20)
        Me.pllBox2.TabIndex = 2
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox10.Location = New System.Drawing.Point(0, 60)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(110, 20)
        Me.TextBox10.TabIndex = 2
        Me.TextBox10.Text = "CPUP and CPDN"
        '
        'pllBox3
        '
        Me.pllBox3.BackColor = System.Drawing.SystemColors.Control
        Me.pllBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pllBox3.Location = New System.Drawing.Point(110, 60)
        Me.pllBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.pllBox3.Multiline = True
        Me.pllBox3.Name = "pllBox3"
        Me.pllBox3.Size = New System.Drawing.Size(418, 20)
        Me.pllBox3.TabIndex = 2
        '
        'lockBox3
        '
        Me.lockBox3.BackColor = System.Drawing.SystemColors.Control
        Me.lockBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lockBox3.Location = New System.Drawing.Point(110, 60)
        Me.lockBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.lockBox3.Multiline = True
        Me.lockBox3.Name = "lockBox3"
        Me.lockBox3.Size = New System.Drawing.Size(418, 20)
        Me.lockBox3.TabIndex = 2
        '
        'TroubleshootDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(600, 786)
        Me.Controls.Add(Me.TableLayoutPanel7)
        Me.Controls.Add(Me.TableLayoutPanel6)
        Me.Controls.Add(Me.TableLayoutPanel5)
        Me.Controls.Add(Me.TableLayoutPanel8)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.StartButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TroubleshootDialog"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "ClockWizard Troubleshooter"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents commBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents commBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents freqBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents freqBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents pdBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents rfBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents rfBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents lockBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents lockBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents vcoBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents vcoBox2 As System.Windows.Forms.TextBox
    Friend WithEvents vcoBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents vcoBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents pllBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents pllBox2 As System.Windows.Forms.TextBox
    Friend WithEvents commBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents commBox4 As System.Windows.Forms.TextBox
    Friend WithEvents commBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents pllBox3 As System.Windows.Forms.TextBox
    Friend WithEvents lockBox3 As System.Windows.Forms.TextBox

End Class
