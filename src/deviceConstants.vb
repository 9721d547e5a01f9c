''' <summary>
''' Constants of the part: its code and name, the texts of the register choices, the outputs, and
''' the rules that say which sync controls apply to an output.
''' </summary>
Public Module deviceConstants

    ''' <summary>
    ''' Outputs 0 to 3 are the LVPECL outputs; rdiv is output 4, which can carry the R divider.
    ''' </summary>
    Public Enum outputs
        out0
        out1
        out2
        out3
        rdiv
    End Enum

    ''' <summary>
    ''' Sync choices of the Sync0DsgnBox to Sync4DsgnBox lists, by settings.Sync value: no sync,
    ''' sync, slave input (FLDRV, SyncMD 0 only) and, for output 4 only, the R divider output.
    ''' </summary>
    Public ReadOnly DSGNSYNCLIST() As String = {"No Sync", "Sync", "FLDRV", "RDIVOUT"}

    Public Class devConst
        ''' <summary>
        ''' Charge pump currents of CP codes 0 to 11. The last entry stands for any other code,
        ''' which leaves the charge pump tri-stated.
        ''' </summary>
        Public ReadOnly CPList() As String = {"0.25 mA", "0.50 mA", "0.75 mA", "1.00 mA", "1.25 mA", "1.50 mA",
                                              "1.75 mA", "2.00 mA", "2.25 mA", "2.50 mA", "2.75 mA", "3.00 mA", "Tri-State"}
        Public ReadOnly LKWINList() As String = {"Narrow", "Medium", "Wider", "Widest"}
        Public ReadOnly LKCTList() As String = {"9", "19", "39", "79"}
        Public ReadOnly PARTNUM As Byte = &H3         'Part code in register 0x16 bits 4:0
        Public ReadOnly PARTID As String = "CALTEZA"

        ''' <summary>
        ''' An output's sync pulse can come from the slave input (FLDRV) only in sync mode 0, with
        ''' its sync enabled, and not for output 4 while it carries the R divider.
        ''' </summary>
        Public Function FLDRV_Enabled(ByVal index As Short, ByVal syncMD As Byte, ByVal syncEn As Byte, ByVal rdivOut As Byte) As Boolean
            Return syncMD = 0 And syncEn = 1 And Not (index = outputs.rdiv And rdivOut = 1)
        End Function

        ''' <summary>
        ''' An output's delay applies while its sync is enabled and its sync pulse does not come
        ''' from the slave input, and not for output 4 while it carries the R divider.
        ''' </summary>
        Public Function DEL_Enabled(ByVal index As Short, ByVal syncMD As Byte, ByVal syncEn As Byte, ByVal slvIn As Byte, ByVal rdivOut As Byte) As Boolean
            Return syncEn = 1 And Not (FLDRV_Enabled(index, syncMD, syncEn, rdivOut) And slvIn = 1) And Not (index = outputs.rdiv And rdivOut = 1)
        End Function
    End Class

End Module
