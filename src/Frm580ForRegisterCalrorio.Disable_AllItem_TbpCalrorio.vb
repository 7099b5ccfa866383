' Disables the Lbl, Lnk and Prg controls of eight matching entries with one call, so the whole
' group reads as inactive.
Partial Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

#Region "Sub"

    ''' <summary>
    ''' Only sets Enabled to False and changes no other property; nothing in this method enables
    ''' them again.
    ''' </summary>
    Public Sub _Disable_AllItem_TbpCalrorio()
        LblInfoHoviati.Enabled = False
        LblInfoMain.Enabled = False
        LblHokm.Enabled = False
        Lbl36.Enabled = False
        Lbl37.Enabled = False
        Lbl38.Enabled = False
        Lbl39.Enabled = False
        LblVares.Enabled = False

        ' Same eight entries in the same order as the Lbl group above.
        LnkInfoHoviati.Enabled = False
        LnkInfoMain.Enabled = False
        LnkHokm.Enabled = False
        Lnk36.Enabled = False
        Lnk37.Enabled = False
        Lnk38.Enabled = False
        Lnk39.Enabled = False
        LnkVares.Enabled = False

        PrgInfoHoviati.Enabled = False
        PrgInfoMain.Enabled = False
        PrgHokm.Enabled = False
        Prg36.Enabled = False
        Prg37.Enabled = False
        Prg38.Enabled = False
        Prg39.Enabled = False
        PrgVares.Enabled = False
    End Sub

#End Region

End Class
