''' <summary>
''' Keeps a cached copy of the part's registers and wraps the DC590 link. Field properties work on
''' the cache and touch hardware only when AutoRead or AutoWrite is set. Because readRegs and
''' writeRegs default showDialog to True, such property access can pop up a message box on a comm
''' failure.
''' </summary>
Public Class CALTEZA

    Private DC590 As New DC590

    ''' <summary>
    ''' Register cache, indices 0..33. readRegs and writeRegs accept a start only in 0..22 or
    ''' HIDDENREG..33, so a range can never begin in 23..31.
    ''' </summary>
    Private pRegs(33) As Byte
    Private pAutoWrite As Boolean = False       'Flag: set to write automatically when the property is changed
    Private pAutoRead As Boolean = False        'Flag: set to read automatically when the property is requested
    ''' <summary>
    ''' Holds the result of the last automatic read or write; each property access overwrites it.
    ''' </summary>
    Private pStat As Integer                    'Status of read/write operation, 0 = good
    ''' <summary>
    ''' These scratch fields are shared by every property, so properties of one instance must not be
    ''' used from several threads at once.
    ''' </summary>
    Private pMsb As Byte                        'Temp variables for the most and least significant bit positions
    Private pLsb As Byte
    Private pAddr As Byte                       'Temp variable for register address
    Private pBit As Byte                        'Temp variable for bit position
    Private recString As String                 'Temp string for comm

    Public Sub New()
        ' Comms start enabled. Clearing EnComm makes readRegs and writeRegs return 0 without
        ' transferring anything, and lets PART be edited in the cache.
        DC590.EnComm = True
    End Sub

    Public Function detectDLL() As Boolean
        Return DC590.detectDLL
    End Function
    Public Function find590() As Boolean
        Return DC590.find590
    End Function
    ''' <summary>
    ''' Because this is the Default property, indexing the object itself, obj(n), reaches EE590, not
    ''' regs.
    ''' </summary>
    Default Public ReadOnly Property EE590(ByVal address As Short) As String
        Get
            Return DC590.EE590(address)
        End Get
    End Property
    Public ReadOnly Property SN590(ByVal address As Short) As String
        Get
            Return DC590.SN590(address)
        End Get
    End Property
    Public Property addr590() As Short
        Get
            Return DC590.addr590
        End Get
        Set(ByVal value As Short)
            DC590.addr590 = value
        End Set
    End Property
    Public ReadOnly Property count590() As Short
        Get
            Return DC590.count590
        End Get
    End Property

    ''' <summary>
    ''' Sends cached bytes pRegs(startReg..endReg) to the part. An endReg below startReg wraps
    ''' through 22 back to 0. Returns 0, or 1 if the write call failed.
    ''' </summary>
    Public Function writeRegs(ByVal startReg As Byte, ByVal endReg As Byte, Optional ByVal singleShot As Boolean = False, Optional ByVal showDialog As Boolean = True) As Integer
        ' With comms disabled, this returns 0 without sending anything. A rejected range below
        ' also exits with 0.
        If DC590.EnComm = False Then Exit Function
        writeRegs = 0
        Dim wrapFlg As Boolean  'Flag to indicate send condition
        Dim portHnd As Integer  'Comm port handle
        Dim stat As Integer     'Status of the function call
        Dim i As Byte           'Counter
        Dim sendString As String = ""     'Command string to send
        Dim toAddr As Byte      'Ending register address, takes wrap-around into account
        'Set the flags
        wrapFlg = False
        'Check the parameters
        '1) Start reg is in operational range
        '2) Start reg < End reg, unless a wrap-around has been specified
        If startReg < 0 Or startReg > 33 Or startReg > 22 And startReg < HIDDENREG Then Exit Function          'Register address is outside of the operational range
        ' And binds tighter than Or, on this line and the one above. This rejects an end past 33
        ' and a hidden start with a non-hidden end, e.g. start 32 with end 5.
        If startReg <= 33 And endReg > 33 Or startReg >= HIDDENREG And endReg < HIDDENREG Then Exit Function 'Illegal combination of registers
        ' Hidden ranges cannot wrap; only the block 0..22 wraps from 22 back to 0.
        If startReg >= HIDDENREG And endReg < startReg Then Exit Function
        'Build the send string
        If startReg >= HIDDENREG Then
            'Hidden register write must be singles.
            singleShot = True
            toAddr = endReg - startReg + 1
        Else
            'Check for wrap around
            If endReg < startReg Then
                wrapFlg = True                  'Set the wrap flag
                ' A wrapped range covers start..22 and then 0..endReg. Example: start 20, end 1
                ' gives (22 - 20) + 1 + 2 = 5 registers: 20, 21, 22, 0, 1.
                toAddr = (22 - startReg) + 1 + ((endReg) + 1) 'Total # registers, address offsets
            Else
                toAddr = endReg - startReg + 1  'No wrap: diff between addresses
            End If
        End If
        ' Hidden registers were forced to singleShot above, so each of them always gets its own
        ' complete command.
        If singleShot = False Then 'Start and count # registers
            ' The address byte is the register number times two, leaving bit 0 clear for writes;
            ' buildRdString sets bit 0 for reads. Register 5 gives "0A" here and "0B" in a read.
            sendString = "xS" & formatHex(2 * startReg)
        Else
            sendString = ""     'Initialize the send string
        End If
        'Code the register values
        Dim firstAddr As Byte
        ' In a wrapped block write there is only one address, at the start. The data bytes follow
        ' in the order start..22, then 0..endReg.
        If wrapFlg = True Then
            'Write the end of the range first
            firstAddr = 22
        Else
            firstAddr = endReg
        End If
        For i = startReg To firstAddr
            buildWrString(sendString, i, singleShot)
        Next i
        If wrapFlg = True Then
            'Write the start of the range
            For i = 0 To endReg
                buildWrString(sendString, i, singleShot)
            Next i
        End If
        'Terminate the write string
        If singleShot = False Then sendString = sendString & "X"
        sendString = sendString & vbCr
        ' If the handle is 0 or less, nothing is sent and the result stays 0.
        portHnd = DC590.open590(showDialog)
        If portHnd > 0 Then
            'Open the comport, send the command, close the port
            If DC590.write590(portHnd, sendString) <> 0 Then
                'Problem writing to the part
                writeRegs = 1
            End If
            ' The port is closed before any message box is shown, so the dialog does not hold it
            ' open.
            stat = DC590.close590(portHnd)
            If writeRegs = 1 Then
                'Notify that there's a problem
                If showDialog = True Then MsgBox(" COM Error writing to part." & StrDup(2, vbCrLf) & "Is the ribbon cable connected?")
            End If
        End If
    End Function

    ''' <summary>
    ''' Appends one register's command text to sendString and returns the number of characters
    ''' added.
    ''' </summary>
    Private Function buildWrString(ByRef sendString As String, ByVal regAddr As Byte, ByVal singleShot As Boolean) As Integer
        buildWrString = 0
        If singleShot = True Then
            ' The single-shot form "xS" + address + "S" + data + "X" is 8 characters. Example:
            ' register 3 holding &H4A gives "xS06S4AX".
            sendString = sendString & "xS" & formatHex(2 * regAddr) & "S" & formatHex(pRegs(regAddr)) & "X"
            buildWrString = buildWrString + 8
        Else
            ' The block form adds only "S" and two hex digits, 3 characters per register.
            sendString = sendString & "S" & formatHex(pRegs(regAddr))
            buildWrString = buildWrString + 3
        End If
    End Function

    ''' <summary>
    ''' Refreshes pRegs(startReg..endReg) from the part, using the same range rules and wrap as
    ''' writeRegs. Returns 0 on success, and also when comms are disabled or the range is rejected.
    ''' Returns -1 without a port handle and -3 on a comm or length error.
    ''' </summary>
    Public Function readRegs(ByVal startReg As Byte, ByVal endReg As Byte, Optional ByVal singleShot As Boolean = False, Optional ByVal showDialog As Boolean = True) As Integer
        If DC590.EnComm = False Then Exit Function
        readRegs = 0
        Dim wrapFlg As Boolean          'Flag to indicate send condition
        Dim portHnd As Integer          'Comm port handle
        Dim stat As Integer             'Status of the function call
        Dim sendString As String = ""   'Command string to send
        Dim numBytes As Integer         'Number of bytes to read
        Dim toAddr As Integer           'Ending register address, takes wrap-around into account
        Dim j As Byte                   'Counter
        'Check the parameters
        '1) Start reg is in operational range
        '2) Start reg < End reg, unless a wrap-around has been specified
        If startReg < 0 Or startReg > 33 Or startReg > 22 And startReg < HIDDENREG Then Exit Function
        If startReg <= 33 And endReg > 33 Or startReg >= HIDDENREG And endReg < HIDDENREG Then Exit Function
        If startReg >= HIDDENREG And endReg < startReg Then Exit Function
        'Build the send string
        If startReg >= HIDDENREG Then
            singleShot = True
            toAddr = endReg - startReg + 1
        Else
            If endReg < startReg Then
                wrapFlg = True
                toAddr = (22 - startReg) + 1 + ((endReg) + 1)
            Else
                toAddr = endReg - startReg + 1
            End If
        End If
        Dim firstAddr As Integer
        If wrapFlg = True Then
            firstAddr = 22
        Else
            firstAddr = endReg
        End If
        ' A block read sends one request with toAddr "R"s. Single-shot sends one request per
        ' register, in the same order the reply is parsed.
        If Not singleShot Then
            'Read the contiguous registers at once
            buildRdString(sendString, startReg, toAddr)
        Else
            'Read single addresses one-by-one
            For j = startReg To firstAddr
                buildRdString(sendString, j, 1)
            Next j
            If wrapFlg = True Then
                For j = 0 To endReg
                    buildRdString(sendString, j, 1)
                Next j
            End If
        End If
        ' Each register comes back as two hex characters, so a 3-register read expects 6
        ' characters.
        toAddr = 2 * toAddr
        numBytes = toAddr
        sendString = sendString & vbCr
        portHnd = DC590.open590(showDialog)
        If portHnd <= 0 Then Return -1
        ' After the call, numBytes is compared with the expected character count. Any difference
        ' is reported as a comm error and leaves the cache untouched.
        stat = DC590.read590(portHnd, sendString, recString, numBytes, 1)
        DC590.close590(portHnd)
        'Fill the regs array with the returned values
        If stat <> 0 Or numBytes <> toAddr Then
            'Comm error
            If showDialog = True Then MsgBox(" COM Error reading from part." & StrDup(2, vbCrLf) & "Is the ribbon cable connected?")
            readRegs = 1
            Return -3
        End If
        ' k counts registers in reply order, so the wrapped part 0..endReg is read from where the
        ' start..22 part ended. Example for start 21, end 1: 21 is at characters 1-2, 22 at 3-4, 0
        ' at 5-6, 1 at 7-8.
        Dim k As Integer = 0
        'Process the start of the register set first
        For j = startReg To firstAddr
            'IMPORTANT NOTE   string starts at offset 1, not 0. Therefore, a generic 'Mid$' formula being '2*k' for 0 offset modifies to '2k+1' 
            pRegs(j) = Val("&H" & Mid(recString, 2 * k + 1, 2))
            k = k + 1
        Next j
        If wrapFlg = True Then
            'Process the wrapped-around values as well if necessary
            For j = 0 To endReg
                pRegs(j) = Val("&H" & Mid(recString, 2 * k + 1, 2))
                k = k + 1
            Next j
        End If
    End Function

    ''' <summary>
    ''' Builds a read request: "xS", then the odd address, then one "R" per byte, then "X". Example:
    ''' regAddr 9 with numBytes 2 gives "xS13RRX" and returns 7.
    ''' </summary>
    Private Function buildRdString(ByRef sendString As String, ByVal regAddr As Byte, ByVal numBytes As Integer) As Integer
        buildRdString = 0
        sendString = sendString & "xS" & formatHex(2 * regAddr + 1)
        buildRdString = buildRdString + 4                                                   'Add address byte
        sendString = sendString + StrDup(numBytes, "R")
        buildRdString = buildRdString + numBytes                                            'Add read bytes
        sendString = sendString & "X"
        buildRdString = buildRdString + 1                                                   'Add termination
    End Function

    Private Function formatHex(ByVal iByte As Integer) As String
        'Utility to code out a byte (integer in the context of this program)
        'into a proper HEX string. e.g.0x0A -> "0A", 0x0 -> "00", 20 -> "14"
        'Important note: the old-skool hex$ function returns 0x53 as "53",
        '0x8 as "8" - NOT "08"...
        If iByte > &HFF Then formatHex = "FF" : Exit Function
        If iByte < &H0 Then formatHex = "00" : Exit Function
        If iByte < &H10 Then
            formatHex = "0" & Hex$(iByte)
        Else
            formatHex = Hex$(iByte)
        End If
    End Function

#Region "Work with variable, not hardware"
    Public Property AutoWrite() As Boolean
        Get
            Return pAutoWrite
        End Get
        Set(ByVal value As Boolean)
            pAutoWrite = value
        End Set
    End Property

    Public Property AutoRead() As Boolean
        Get
            Return pAutoRead
        End Get
        Set(ByVal value As Boolean)
            pAutoRead = value
        End Set
    End Property
#End Region

#Region "Code equivalents for DC590 functions, given the register address."

    Public ReadOnly Property HIDDENREG() As Byte
        Get
            Return 32
        End Get
    End Property

    ''' <summary>
    ''' Field properties share one pattern. The getter optionally refreshes only the field's
    ''' register, then extracts bits msb..lsb from the cache. The setter merges the value into the
    ''' cached byte and optionally writes the whole byte back. Other fields of that register go out
    ''' as they stand in the cache, so the cache should match the part before an auto-write.
    ''' </summary>
    Public Property ENDLYPD() As Byte
        Get
            ' &H21 is register 33, at or above HIDDENREG, so an auto-write sends it as a
            ' single-shot command.
            pAddr = &H21
            'Read the part first, if required
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H6, &H6)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H21
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H6, &H6)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property IREDUCE() As Byte
        Get
            pAddr = &H21
            'Read the part first, if required
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H4, &H4)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H21
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H4, &H4)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property ITORIDE() As Byte
        Get
            pAddr = &H21
            'Read the part first, if required
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H3, &H3)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H21
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H3, &H3)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property IT() As Byte
        Get
            pAddr = &H21
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            ' Bit 2 of this field is stored inverted. Raw 0b001 reads as 1 + 4 * (1 - 0) = 5, and
            ' raw 0b101 reads as 1.
            pMsb = (&H1 - getBits(pRegs(pAddr), &H2, &H2))
            Return getBits(pRegs(pAddr), &H1, &H0) + 4 * pMsb
        End Get
        Set(ByVal value As Byte)
            pAddr = &H21
            'Generate the physical register value
            'Process the 3rd bit. The saturation-point bit, determines if
            'we're working with the top 4 or bottom 4 bits of the byte
            If value >= 0 And value <= 7 Then
                ' This is the inverse of the getter. Value 5 (0b101) has bit 2 set, so pMsb = 0
                ' and the stored bits are 0b001; reading them gives back 5. Values outside 0..7
                ' are dropped without touching the cache.
                pMsb = (&H1 - getBits(value, &H2, &H2))
                'Process the 2 or 3 LSB's next, depending on which region
                value = 4 * pMsb + value Mod 4
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H2, &H0)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
#End Region

    Public ReadOnly Property ULOKCODE() As Byte
        Get
            Return &H49
        End Get
    End Property
    Public Property regs(ByVal regAddr As Byte) As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(regAddr, regAddr)
            ' There is no range check here. A regAddr above 33 throws on the array. With AutoRead,
            ' an address in 23..31 is rejected by readRegs, and the cached byte is returned
            ' unchanged.
            Return pRegs(regAddr)
        End Get
        Set(ByVal value As Byte)
            pRegs(regAddr) = value
            If pAutoWrite = True Then pStat = writeRegs(regAddr, regAddr)
        End Set
    End Property

    Public Property CMSINV() As Byte
        Get
            pAddr = &HB
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H3, &H3)
        End Get
        Set(ByVal value As Byte)
            pAddr = &HB
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H3, &H3)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property CP() As Byte
        Get
            pAddr = &H5
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H3, &H0)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H5
            If value >= 0 And value <= 15 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H3, &H0)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property

    Public Property CPchi() As Byte
        Get
            pAddr = &H6
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H7, &H7)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H7, &H7)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property CPclo() As Byte
        Get
            pAddr = &H6
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H6, &H6)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H6, &H6)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property CPdn() As Byte
        Get
            pAddr = &H6
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H0, &H0)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H0, &H0)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property CPinv() As Byte
        Get
            pAddr = &H6
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H4, &H4)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H4, &H4)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property CPmid() As Byte
        Get
            pAddr = &H6
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H5, &H5)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H5, &H5)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property CPrst() As Byte
        Get
            pAddr = &H6
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H2, &H2)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H2, &H2)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property CPup() As Byte
        Get
            pAddr = &H6
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H1, &H1)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H1, &H1)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property CPwide() As Byte
        Get
            pAddr = &H6
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H3, &H3)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H3, &H3)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    ''' <summary>
    ''' Output n maps to register 12 + 2n (12, 14, ..., 20), bits 5:0. Outputs above 4 read as 0 and
    ''' ignore writes.
    ''' </summary>
    Public Property DEL(ByVal output As Byte) As Byte
        Get
            If output <= 4 Then
                pAddr = 12 + 2 * output
                If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
                Return getBits(pRegs(pAddr), &H5, &H0)
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Byte)
            If output <= 4 Then
                pAddr = 12 + 2 * output
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H5, &H0)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    Public Property FILTR() As Byte
        Get
            pAddr = &HB
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H4, &H4)
        End Get
        Set(ByVal value As Byte)
            pAddr = &HB
            If value >= 0 And value <= 1 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H4, &H4)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    Public Property FILTV() As Byte
        Get
            pAddr = &HB
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H5, &H5)
        End Get
        Set(ByVal value As Byte)
            pAddr = &HB
            If value >= 0 And value <= 1 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H5, &H5)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Output n maps to register 13 + 2n, bit 7. Only outputs 0..3 are accepted, so register 21
    ''' cannot be reached here.
    ''' </summary>
    Public Property IBIAS(ByVal output As Byte) As Byte
        Get
            If output < 4 Then
                pAddr = 13 + 2 * output
                If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
                Return getBits(pRegs(pAddr), &H7, &H7)
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Byte)
            If output < 4 Then
                pAddr = 13 + 2 * output
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H7, &H7)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    Public Property INV_ST1() As Byte       'INV_ST1 = 0 (normal operating mode; Power-Up Default)
        Get
            pAddr = &H1
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H7, &H7)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H1
            If value >= 0 And value <= 3 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H7, &H7)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    Public Property INV_ST2() As Byte       'INV_ST2 = 0 (normal operating mode; Power-Up Default)
        Get
            pAddr = &H2
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H7, &H7)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H2
            If value >= 0 And value <= 3 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H7, &H7)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property

    Public Property LKCT() As Byte       'LK<1:0> 0:9 samples, 1: 19, 2: 39, 3: 79 (Default)
        Get
            pAddr = &H5
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H5, &H4)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H5
            If value >= 0 And value <= 3 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H5, &H4)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    Public Property LKEN() As Byte         'LKEN = 1 (enable lock-detect; Power-Up Default)
        Get
            pAddr = &H3
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H3, &H3)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H3, &H3)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property LKWIN() As Byte       'LKWIN<1:0> 0: narrow, 1: Medium, 2: Wider, 3:(Widest, Power-Up Default)
        Get
            pAddr = &H5
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H7, &H6)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H5
            If value < 4 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H7, &H6)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    Public ReadOnly Property LOK() As Byte        'If lock has been detected. The LOK output remains high until a validout of lock time specified.
        Get
            If pAutoRead = True Then pStat = readRegs(&H0, &H0)
            Return getBits(pRegs(&H0), &H2, &H2)
        End Get
    End Property
    Public Property LVCMS() As Byte       'LVCMS = 1 (LVCMS output format of OUT3/ OUT3 enabled, Power-Up Default)
        Get
            pAddr = &HB
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H2, &H2)
        End Get
        Set(ByVal value As Byte)
            pAddr = &HB
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H2, &H2)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property LVCS() As Byte       'LVCS<1:0> 0: 1.4mA(Default), 1:0.7 mA, 2:1.12mA, 3:0.9mA
        Get
            pAddr = &HB
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H1, &H0)
        End Get
        Set(ByVal value As Byte)
            pAddr = &HB
            If value < 4 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H1, &H0)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Uses the same registers as IBIAS, but bits 5:0, and output 4 (register 21) is accepted.
    ''' </summary>
    Public Property M(ByVal output As Byte) As Byte
        Get
            If output <= 4 Then
                pAddr = 13 + 2 * output
                If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
                Return getBits(pRegs(pAddr), &H5, &H0)
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Byte)
            If output <= 4 Then
                pAddr = 13 + 2 * output
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H5, &H0)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    Public Property N() As UShort       'N<10:0>: output frequency = VCO frequency if N<10:0> = 1.
        Get
            If pAutoRead = True Then pStat = readRegs(&H9, &HA)
            ' N spans two registers: bits 10:8 sit in register 9 bits 2:0, and bits 7:0 in
            ' register 10. Example: N = 1000 (&H3E8) stores 3 and &HE8.
            Return (CUInt(getBits(pRegs(&H9), &H2, &H0)) << 8) + pRegs(&HA)
        End Get
        Set(ByVal value As UShort)
            If value < 2048 Then  'Constrain the data to 11 bits.
                ' After the range check, value >> 8 is at most 7, so it fits the Byte parameter.
                pRegs(&H9) = putBits(pRegs(&H9), value >> 8, &H2, &H0) 'shift right 8 bits to get MS 3 bits. Typecast to Byte
                pRegs(&HA) = value And &HFF               'Mask for LS 8 bits.
                ' Both halves go out in one block write of registers 9..10. Values of 2048 or more
                ' are ignored.
                If pAutoWrite = True Then pStat = writeRegs(&H9, &HA)
            End If
        End Set
    End Property
    Public ReadOnly Property NO_REF() As Byte        'If the CALTEZA detects no output from the reference (REF) amplifier
        Get
            If pAutoRead = True Then pStat = readRegs(&H0, &H0)
            Return getBits(pRegs(&H0), &H4, &H4)
        End Get
    End Property
    Public ReadOnly Property NO_VCO() As Byte       'If the CALTEZA detects no output from the VCO.
        Get
            If pAutoRead = True Then pStat = readRegs(&H0, &H0)
            Return getBits(pRegs(&H0), &H5, &H5)
        End Get
    End Property
    Public Property PART() As Byte
        Get
            pAddr = &H16
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            pStat = getBits(pRegs(pAddr), &H4, &H0)
            Return pStat
        End Get
        Set(ByVal value As Byte)
            pAddr = &H16
            ' Only the cache changes, and only while comms are disabled; with comms on, the
            ' assignment is ignored.
            If Not DC590.EnComm = True Then
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H4, &H0)
                'This is a hidden chip register, so it'll be deactivated
                'by a power cycle. Therefore, writing it to the chip
                'is not an option. It's available to process in code,
                'but cannot be applied to hardware.
            End If
        End Set

    End Property
    Public Property PDALL() As Byte       'PDALL = 0 (normal operating mode, Power-Up Default)
        Get
            pAddr = &H3
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H7, &H7)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H7, &H7)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set

    End Property
    Public Property PDPLL() As Byte      'PDPLL = 0 (normal operating mode, Power-Up Default)
        Get
            pAddr = &H3
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H6, &H6)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H6, &H6)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property PDVCOAC() As Byte       'PDVCOAC = 0 (normal operating mode, Power-Up Default)
        Get
            pAddr = &H3
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H5, &H5)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H5, &H5)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property PDREFAC() As Byte       'PDREFAC = 0 (normal operating mode, Power-Up Default)
        Get
            pAddr = &H3
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H4, &H4)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H4, &H4)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property PD_DIV(ByVal output As Byte) As Byte
        Get
            If output <= 4 Then
                ' Output 0 is register 3 bit 0. Outputs 1..4 share register 4 at bits 0, 2, 4, 6
                ' (2n - 2), interleaved with the PD_OUT bits.
                If (output = 0) Then
                    pAddr = &H3
                    pBit = &H0
                Else
                    pAddr = &H4
                    pBit = 2 * output - 2
                End If
                If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
                Return getBits(pRegs(pAddr), pBit, pBit)
            Else
                Return 0
            End If

        End Get
        Set(ByVal value As Byte)
            If output <= 4 Then
                If (output = 0) Then    'Special case - DIVOUT
                    pAddr = &H3
                    pBit = &H0
                Else
                    pAddr = &H4
                    pBit = 2 * output - 2
                End If
                pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    Public Property PD_OUT(ByVal output As Byte) As Byte
        Get
            ' Output 0 is register 3 bit 1. Outputs 1..4 use register 4 bits 1, 3, 5, 7 (2n - 1).
            ' Example for output 3: PD_DIV is bit 4 and PD_OUT is bit 5.
            If output <= 4 Then
                If (output = 0) Then
                    pAddr = &H3
                    pBit = &H1
                Else
                    pAddr = &H4
                    pBit = 2 * output - 1
                End If
                If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
                Return getBits(pRegs(pAddr), pBit, pBit)
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Byte)
            If output <= 4 Then
                If (output = 0) Then    'Special case - OUT
                    pAddr = &H3
                    pBit = &H1
                Else
                    pAddr = &H4
                    pBit = 2 * output - 1
                End If
                pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property


    Public Property R() As UShort       'R<9:0>=1(Default); R<9:0> are reference divider, the valid values is 1~1023.
        Get
            If pAutoRead = True Then pStat = readRegs(&H7, &H8)
            ' R bits 9:8 sit in register 7 bits 1:0, and bits 7:0 in register 8. Example: R = 513
            ' stores 2 and 1. Values of 1024 or more are dropped.
            Return (CUInt(getBits(pRegs(&H7), &H1, &H0)) << 8) + pRegs(&H8)
        End Get
        Set(ByVal value As UShort)
            If value < 1024 Then  'Constrain the data to 10 bits.
                pRegs(&H7) = putBits(pRegs(&H7), value >> 8, &H1, &H0) 'shift right 8 bits to get MS 2 bits. Typecast to Byte
                pRegs(&H8) = value And &HFF               'Mask for LS 8 bits.
                If pAutoWrite = True Then pStat = writeRegs(&H7, &H8)
            End If
        End Set
    End Property
    Public Property RDIVOUT() As Byte         'Config: RDIVOUT = 1 (RDIVOUT = R, Power-Up Default); Source Code Setup: 1b'1'
        Get
            pAddr = &H15
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H7, &H7)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H15
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H7, &H7)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property RES6950() As Byte
        Get
            pAddr = &H3
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H2, &H2)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H2, &H2)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property RESET_N() As Byte     'RESET_N = 0 (Asynchronous N-Divider Reset, Power-Up Default)
        Get
            pAddr = &H9
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H4, &H4)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H9
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H4, &H4)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property RESET_R() As Byte     'RESET_R = 0 (Synchronous R-Divider Reset, Power-Up Default)
        Get
            pAddr = &H7
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H3, &H3)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H7
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H3, &H3)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public ReadOnly Property REV() As Byte
        Get
            If pAutoRead = True Then pStat = readRegs(&H16, &H16)
            ' REV shares register &H16 with PART: bits 7:5 here, bits 4:0 there.
            Return getBits(pRegs(&H16), &H7, &H5)
        End Get
    End Property

    ''' <summary>
    ''' Uses the same registers as DEL (12 + 2n), bit 6.
    ''' </summary>
    Public Property SLVIN(ByVal output As Byte) As Byte
        Get
            If output < 5 Then
                pAddr = 12 + 2 * output
                If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
                Return getBits(pRegs(pAddr), &H6, &H6)
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Byte)
            If output < 5 Then
                pAddr = 12 + 2 * output
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H6, &H6)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property

    Public Property SYNC_EN(ByVal output As Byte) As Byte      'SYNC_EN = 1 (SYNC Enabled, Power-Up Default)
        Get
            If output < 5 Then
                pAddr = 12 + 2 * output
                If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
                Return getBits(pRegs(pAddr), &H7, &H7)
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Byte)
            If output < 5 Then
                pAddr = 12 + 2 * output
                pRegs(pAddr) = putBits(pRegs(pAddr), value, &H7, &H7)
                If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
            End If
        End Set
    End Property
    Public Property SyncMD() As Byte       'Config: SYNCMD<1:0> = 0b'10' (Default); Source Code Setup: 1b'0'
        Get
            pAddr = &HB
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H7, &H6)
        End Get
        Set(ByVal value As Byte)
            pAddr = &HB
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H7, &H6)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public ReadOnly Property THI() As Byte        'THI=0 (PLL output phase not ahead of reference, Power-Up Default)
        Get
            If pAutoRead = True Then pStat = readRegs(&H0, &H0)
            Return getBits(pRegs(&H0), &H1, &H1)
        End Get
    End Property
    Public ReadOnly Property TLO() As Byte        'TLO=0 (PLL output phase not ahead of reference)
        Get
            If pAutoRead = True Then pStat = readRegs(&H0, &H0)
            Return getBits(pRegs(&H0), &H0, &H0)
        End Get
    End Property
    Public ReadOnly Property UNLOK() As Byte       'If In-Lock has not been detected. The UNLK output remains high throughout the initialization phase.
        Get

            If pAutoRead = True Then pStat = readRegs(&H0, &H0)
            Return getBits(pRegs(&H0), &H3, &H3)
        End Get
    End Property
    Public Property UNLOKO() As Byte
        Get
            pAddr = &H21
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), &H7, &H7)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H21
            pRegs(pAddr) = putBits(pRegs(pAddr), value, &H7, &H7)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    ''' <summary>
    ''' bit selects one of bits 0..7 of register 1 and is not range checked.
    ''' </summary>
    Public Property x1(ByVal bit As Byte) As Byte
        Get
            pAddr = &H1
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), bit, bit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H1
            pRegs(pAddr) = putBits(pRegs(pAddr), value, bit, bit)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Property x2(ByVal bit As Byte) As Byte
        Get
            pAddr = &H2
            If pAutoRead = True Then pStat = readRegs(pAddr, pAddr)
            Return getBits(pRegs(pAddr), bit, bit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H2
            pRegs(pAddr) = putBits(pRegs(pAddr), value, bit, bit)
            If pAutoWrite = True Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
    Public Function STAT1() As Byte
        'First read the STATUS read-only register, then compare with the 
        'INV_ST1 bit to determine appropriate logic state
        If pAutoRead = True Then pStat = readRegs(&H0, &H1)
        Dim t As Byte
        ' Any bit set in both register 0 and register 1 gives logic 1, and INV_ST1 set to 1 then
        ' inverts it. Example: &H08 and &H08 give 1, or 0 when INV_ST1 is 1.
        t = pRegs(&H0) And pRegs(&H1)
        If t > 0 Then
            ' INV_ST1 is a property, so with AutoRead on it triggers one more read of register 1.
            STAT1 = 1 Xor INV_ST1
        Else
            STAT1 = 0 Xor INV_ST1
        End If
    End Function
    Public Function STAT2() As Byte
        'First read the STATUS read-only register, then compare with the 
        'INV_ST2 bit to determine appropriate logic state
        If pAutoRead = True Then pStat = readRegs(&H0, &H2)
        Dim t As Byte
        ' Same rule, using register 2 and INV_ST2.
        t = pRegs(&H0) And pRegs(&H2)
        If t > 0 Then
            STAT2 = 1 Xor INV_ST2
        Else
            STAT2 = 0 Xor INV_ST2
        End If
    End Function

    Public Property EnComm() As Boolean
        Get
            EnComm = DC590.EnComm
        End Get
        Set(ByVal value As Boolean)
            DC590.EnComm = value
        End Set
    End Property

#Region "Bit-level protocol"
    Private Function getBits(ByVal srcByte As Byte, ByVal msb As Byte, ByVal lsb As Byte) As Byte
        'copied from DC590b, rev 4
        'Extract bits from the source byte, and right just the value.
        'In essence, x << (7-msb) >> (7-msb+lsb)
        'Therefore, the inputs are x(msb:lsb)
        srcByte = srcByte << (&H7 - msb)      'Clears out the unwanted bits to the left of msb
        ' Byte shifts drop any bit pushed past bit 7, which clears everything above msb. Example
        ' for &HB6 with msb 5, lsb 4: &HB6 << 2 = &HD8, then &HD8 >> 6 = 3.
        getBits = srcByte >> (&H7 - msb + lsb)      'Kill the lsbs
    End Function

    Private Function putBits(ByVal destByte As Byte, ByVal srcBits As Byte, ByVal msb As Byte, ByVal lsb As Byte) As Byte
        'copied from DC590b, rev 4
        'Stuff srcBits into destByte at the right places, returning the new
        'Value. The number of source bits is implied by the msb and lsb bits.
        'Create a mask for the destination, with the LS src bits empty (0's)
        Dim mask2 As Byte                  'Mask for the destination
        mask2 = &HFF                       'Initialize to preset all the non-src places
        ' With width = msb - lsb + 1, this leaves ones in the low width bits. Example for msb 5,
        ' lsb 4: &HFF << 2 = &HFC, and inverted that is &H03.
        mask2 = Not (mask2 << ((msb - lsb) + 1))
        ' Shifting that up by lsb and inverting gives zeros only over the field: &H03 << 4 = &H30,
        ' and inverted that is &HCF.
        mask2 = Not (mask2 << (lsb)) 'Removes and creates zeroes the bit locations
        'Apply the mask to the destination byte
        destByte = destByte And mask2      'Clears all the src locations
        'Now modify the source bits first to cut any junk at the top
        srcBits = srcBits << (&H7 - msb)      'Clear the left unwanted bits
        ' srcBits must already fit the field. This trim keeps bits msb..0, so any bit above the
        ' field width but at or below msb ends up above the field after the shift by lsb.
        srcBits = srcBits >> (&H7 - msb)      'Right justify the remaining bits with zero fill
        'Then, push the remaining bits in place with zero fill
        srcBits = srcBits << (lsb)
        'Now, the bits are in the right place, and the old bits are zeroed out
        'Just add this to the other bits
        putBits = srcBits Or destByte
    End Function
#End Region


End Class
