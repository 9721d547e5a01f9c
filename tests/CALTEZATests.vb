''' <summary>
''' The CALTEZA register class as the program uses it, against the DC590 stand-in.
''' </summary>
Public Class CALTEZATests

    <Fact>
    Public Sub BlockWriteThenReadGivesTheSameValues()
        Dim part As New CALTEZA
        ' The values reg * 7 + 3 run from 10 to 150: all distinct and all within a byte, so a
        ' register read back from the wrong place would show.
        For reg As Byte = 1 To 21
            part.regs(reg) = reg * 7 + 3
        Next
        Assert.Equal(0, part.writeRegs(1, 21, False, False))
        For reg As Byte = 1 To 21
            part.regs(reg) = 0
        Next
        ' Reading 0 through 22 also takes in register 0 and register 22, which the DC590 class
        ' never lets a write change.
        Assert.Equal(0, part.readRegs(0, 22, False, False))
        For reg As Byte = 1 To 21
            Assert.Equal(CByte(reg * 7 + 3), part.regs(reg))
        Next
    End Sub

    <Fact>
    Public Sub FieldWithAutoWriteReachesThePartAndReadsBackWithAutoRead()
        Dim part As New CALTEZA
        part.AutoWrite = True
        ' 1000 does not fit in one byte, so this checks a field that spans more than one register.
        part.N = 1000
        part.M(3) = 45
        part.AutoWrite = False
        ' With AutoWrite off, these sets only change the local copy, so the AutoRead below must
        ' bring back 1000 and 45 from the part.
        part.N = 7
        part.M(3) = 1
        part.AutoRead = True
        Assert.Equal(CUShort(1000), part.N)
        Assert.Equal(CByte(45), part.M(3))
    End Sub

    <Fact>
    Public Sub WrappedRangeReachesRegisters21To22And0To2()
        Dim part As New CALTEZA
        part.readRegs(0, 22, False, False)
        Dim before20 As Byte = part.regs(20)
        Dim before3 As Byte = part.regs(3)
        part.regs(21) = &H11
        part.regs(22) = &H22
        part.regs(1) = &H33
        part.regs(2) = &H44
        part.regs(20) = &H55
        part.regs(3) = &H66
        ' From 21 the range wraps past 22 to 0, so registers 21, 22, 0, 1 and 2 are sent; the
        ' DC590 class keeps 22 and 0 as they were.
        Assert.Equal(0, part.writeRegs(21, 2, False, False))
        For reg As Byte = 0 To 22
            part.regs(reg) = 0
        Next
        Assert.Equal(0, part.readRegs(21, 2, False, False))
        Assert.Equal(CByte(&H11), part.regs(21))
        Assert.Equal(CByte(&H33), part.regs(1))
        Assert.Equal(CByte(&H44), part.regs(2))
        ' The part code register cannot be written, so it reads back the part's code.
        Assert.NotEqual(CByte(&H22), part.regs(22))
        ' Registers outside the range were neither written nor read.
        Assert.Equal(CByte(0), part.regs(20))
        Assert.Equal(CByte(0), part.regs(3))
        ' Reading 3 through 20 fills them again, and they match their first read because the
        ' wrapped write never touched them.
        part.readRegs(3, 20, False, False)
        Assert.Equal(before20, part.regs(20))
        Assert.Equal(before3, part.regs(3))
    End Sub

    <Fact>
    Public Sub OneBitFiltersTakeNoValueAboveOneAndLeaveTheirNeighbours()
        Dim part As New CALTEZA
        part.AutoWrite = True
        part.FILTR = 1
        part.FILTV = 0
        part.SyncMD = 0
        ' 2 and 3 do not fit a one-bit field; had they been masked, FILTR would read back 0 and
        ' FILTV 1, so the asserts show that neither value reached the part.
        part.FILTR = 2
        part.FILTV = 3
        part.AutoRead = True
        Assert.Equal(CByte(1), part.FILTR)
        Assert.Equal(CByte(0), part.FILTV)
        Assert.Equal(CByte(0), part.SyncMD)
    End Sub

    <Fact>
    Public Sub WithCommsDisabledNothingIsSent()
        Dim part As New CALTEZA
        part.AutoWrite = True
        part.R = 5
        part.EnComm = False
        ' With EnComm off, the set only changes the local copy, and readRegs returns 0 without
        ' overwriting it, so R stays 9.
        part.R = 9
        Assert.Equal(0, part.readRegs(0, 22, False, False))
        Assert.Equal(CUShort(9), part.R)
        part.EnComm = True
        part.AutoRead = True
        Assert.Equal(CUShort(5), part.R)
    End Sub

End Class
