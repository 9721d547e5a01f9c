''' <summary>
''' Stand-in for the DC590 USB controller, its Windows driver DLLs and the evaluation board with the
''' part on it. It carries out the command strings that CALTEZA builds on a register file of its own:
''' x starts a transfer, S and two hex digits send a byte, R reads one byte back as two hex digits,
''' X ends the transfer. The first byte of a transfer is the register number times two, plus one for
''' a read; the bytes after it go to, or come from, the following registers (22 is followed by 0).
''' The environment variable DC590_STANDIN selects a failure: nodriver, none or noboard.
''' </summary>
Public Class DC590

    Private Const PARTCODE As Byte = &H3    'Part code in register 0x16 bits 4:0
    Private Const REVCODE As Byte = &H1     'Revision in register 0x16 bits 7:5

    Public EnComm As Boolean
    Private pAddr590 As Short
    Private pCount590 As Short
    Private pRegs(33) As Byte

    Public Sub New()
        ' Power-up defaults: R = 1, N = 100, M = 4, SYNC_EN = 1, LKEN = 1, LKCT = 3, LKWIN = 3,
        ' SYNCMD = 2, LVCMS = 1, RDIVOUT = 1. Register 0 reads as a locked loop.
        pRegs(0) = &H4
        pRegs(3) = &H8
        pRegs(5) = &HF0
        pRegs(8) = 1
        pRegs(10) = 100
        pRegs(11) = &H84
        For output As Integer = 0 To 4
            pRegs(12 + 2 * output) = &H80
            pRegs(13 + 2 * output) = 4
        Next
        pRegs(21) = pRegs(21) Or &H80
        pRegs(22) = (REVCODE << 5) Or PARTCODE
        find590()
    End Sub

    Private ReadOnly Property failure() As String
        Get
            Return LCase(Environ("DC590_STANDIN"))
        End Get
    End Property

    Public Function detectDLL() As Boolean
        Return failure <> "nodriver"
    End Function

    Public Function find590() As Boolean
        If detectDLL() And failure <> "none" Then pCount590 = 1 Else pCount590 = 0
        Return pCount590 > 0
    End Function

    Public ReadOnly Property count590() As Short
        Get
            Return pCount590
        End Get
    End Property

    Public Property addr590() As Short
        Get
            Return pAddr590
        End Get
        Set(ByVal value As Short)
            pAddr590 = value
        End Set
    End Property

    Public ReadOnly Property EE590(ByVal address As Short) As String
        Get
            If address >= pCount590 Or address < 0 Then Return ""
            If failure = "noboard" Then Return ""
            Return "CALTEZA,EVAL-BOARD"
        End Get
    End Property

    Public ReadOnly Property SN590(ByVal address As Short) As String
        Get
            If address >= pCount590 Or address < 0 Then Return ""
            Return "DC" & Format(590001 + address, "000000")
        End Get
    End Property

    Public Function open590(ByVal showDialog As Boolean) As Integer
        If pAddr590 >= 0 And pAddr590 < pCount590 Then Return pAddr590 + 1
        Return 0
    End Function

    Public Function close590(ByVal handle As Integer) As Integer
        Return 0
    End Function

    Public Function write590(ByVal handle As Integer, ByVal command As String) As Integer
        If handle <> open590(False) Then Return 1
        transfer(command)
        Return 0
    End Function

    ''' <summary>
    ''' numBytes holds the number of characters expected on entry and the number read on return.
    ''' </summary>
    Public Function read590(ByVal handle As Integer, ByVal command As String, ByRef reply As String, ByRef numBytes As Integer, ByVal timeout As Integer) As Integer
        If handle <> open590(False) Then Return 1
        reply = transfer(command)
        numBytes = Len(reply)
        Return 0
    End Function

    ''' <summary>
    ''' Runs the command characters on the register file and returns what the R commands read.
    ''' </summary>
    Private Function transfer(ByVal command As String) As String
        Dim reply As String = ""
        Dim reg As Integer = -1             'Register the next byte goes to or comes from; -1 before the address
        Dim i As Integer = 1
        Dim board As Boolean = failure <> "noboard"
        Do While i <= Len(command)
            Select Case Mid(command, i, 1)
                Case "x", "X"
                    reg = -1
                Case "S"
                    Dim value As Byte = CByte(Val("&H" & Mid(command, i + 1, 2)) And &HFF)
                    i += 2
                    If reg < 0 Then
                        reg = (value >> 1) Mod 34
                    Else
                        ' The status register and the part code register cannot be written.
                        If board And reg <> 0 And reg <> &H16 Then pRegs(reg) = value
                        reg = nextReg(reg)
                    End If
                Case "R"
                    ' Without the board nothing answers, so nothing is read back.
                    If board And reg >= 0 Then
                        reply &= Right("0" & Hex(pRegs(reg)), 2)
                        reg = nextReg(reg)
                    End If
            End Select
            i += 1
        Loop
        Return reply
    End Function

    Private Function nextReg(ByVal reg As Integer) As Integer
        If reg = 22 Then Return 0
        Return (reg + 1) Mod 34
    End Function

End Class
