''' <summary>
''' Builds an in-memory table with fixed identifying columns, two Long totals and a repeated Code,
''' Fi and Score group whose size is read from ClsGlobal when the table is built. _GetSqlCommand
''' returns the matching comma-separated select expressions over Tb34 and many Tb_ aliases that the
''' caller's query must define. Both totals are Coalesce-protected sums of FiNew amounts. InfoTable
''' holds one row's key values, all starting at zero.
''' </summary>
Public Class ClsTbItemHokm_BedehiKosorAll_View
    Inherits DataTable

    Public Const _TablesName As String = "ClsTbItemHokmView"



    Public Const _Sum_Kosor As String = "Sum_Kosor"

#Region "_BuildTable"

    Public Sub New()
        _BuildTable()
    End Sub

    Public Sub _BuildTable()
        TableName = _TablesName


        ' These columns are added without a type, so the IDs and dates are stored as String.
        Columns.Add("Id_TbPrs")
        Columns.Add("ID_TbHBedehiKosor")
        Columns.Add("Id_TbHokm")
        Columns.Add("ID_TbItemHokm")
        Columns.Add("ID_TbItemHokm_Transfer")
        Columns.Add("SnHokm")
        Columns.Add("DtSodor")
        Columns.Add("DtEjra")
        Columns.Add("Tabageh")
        Columns.Add("GradePast")
        Columns.Add("Fi_Sayer_Mashmol_Kosor", GetType(Long))
        Columns.Add(_Sum_Kosor, GetType(Long))
        ' The number of repeated groups is one less than the value ClsGlobal returns for (0, 0),
        ' read once at build time. A return of 4 gives Code1 to Code3, Fi1 to Fi3 and Score1 to
        ' Score3, which is nine columns; a return of 1 or less adds no columns.
        For i As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(0, 0) - 1
            Columns.Add("Code" & i, GetType(Long))
            Columns.Add("Fi" & i, GetType(Long))

            Columns.Add("Score" & i, GetType(Double))
        Next


    End Sub

#End Region
    ''' <summary>
    ''' The text depends on ClsGlobal._Form580_FogholadeIsargari51_Delete at the moment of the call,
    ''' so two calls can return different Sum_Kosor formulas.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim SqlCommand As String = String.Empty


        SqlCommand += "Tb34.ID_TbHBedehiKosor,"
        SqlCommand += "Tb34.SnHokm,"
        SqlCommand += "Tb34.DtSodor,"
        SqlCommand += "Tb34.DtEjra,"
        SqlCommand += "Tb34.Tabageh,"
        SqlCommand += "Tb34.Id_TbHokms as Id_TbHokm,"
        SqlCommand += "Tb34.Id_TbPrs,"
        ' Fi_Sayer_Mashmol_Kosor adds twelve FiNew values and subtracts one. Coalesce makes a
        ' source with no matching row count as 0 instead of turning the whole total into NULL.
        SqlCommand += "COALESCE( Tb_FogholadeModiriat.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_FogholadeSakhtiKar.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_FogholadeIsargari.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_TafavotTatbighMaghamat.FiNew  , 0 ) + "
        SqlCommand += "COALESCE( Tb_Vige.FiNew  , 0 ) + "
        SqlCommand += "COALESCE( Tb_FogholadeIsargari51.FiNew  , 0 ) + "
        SqlCommand += "COALESCE( Tb_MabeoTefavoteT2BandZM87Isaragran.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_Tadil.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_KhGang.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_TafavotBandYe98.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_HadeaghlDaryafti.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_FogholAdeNeshanhaiDolai.FiNew , 0 ) - "
        SqlCommand += "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.FiNew , 0 ) as Fi_Sayer_Mashmol_Kosor,"

        ' Sum_Kosor repeats those terms and adds Tb_Shoghl, Tb_Shaghel, Tb_FogholadeShoghl and
        ' Tb_TafavotTatbigh. Example: if every source is NULL except Tb_Shoghl at 1000 and the
        ' subtracted source at 300, the result is 1000 - 300 = 700.
        SqlCommand += "COALESCE( Tb_Shoghl.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_Shaghel.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_FogholadeShoghl.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_TafavotTatbigh.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_FogholadeModiriat.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_FogholadeSakhtiKar.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_FogholadeIsargari.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_TafavotTatbighMaghamat.FiNew  , 0 ) + "
        SqlCommand += "COALESCE( Tb_Vige.FiNew  , 0 ) + "
        ' When the flag is True, the Tb_FogholadeIsargari51 amount is dropped from Sum_Kosor only,
        ' while Fi_Sayer_Mashmol_Kosor above still includes it.
        If ClsGlobal._Form580_FogholadeIsargari51_Delete = False Then
            SqlCommand += "COALESCE( Tb_FogholadeIsargari51.FiNew  , 0 ) + "
        End If

        SqlCommand += "COALESCE( Tb_MabeoTefavoteT2BandZM87Isaragran.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_Tadil.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_KhGang.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_TafavotBandYe98.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_HadeaghlDaryafti.FiNew , 0 ) + "
        SqlCommand += "COALESCE( Tb_FogholAdeNeshanhaiDolai.FiNew , 0 ) - "
        SqlCommand += "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.FiNew , 0 ) as Sum_Kosor"

        Return SqlCommand
    End Function

    ''' <summary>
    ''' Holds one row's key values, each starting at 0. It is not linked to the DataTable and has no
    ''' member that reads or writes a row.
    ''' </summary>
    Public Class InfoTable
        Public _CodePardakht As Long
        Public _ID_TbPrs As Long
        Public _FiNew As Long
        Public _ScoreNew As Long
        Public _ID_TbHokm As Long
        Public _ID_TbItemHokm As Long
        Public _ID_TbItemHokm_Transfer As Long
        Public _ID_TbHBedehiKosor As Long

        Public Sub New()
            _CodePardakht = 0
            _ID_TbPrs = 0
            _FiNew = 0
            _ScoreNew = 0
            _ID_TbHokm = 0
            _ID_TbItemHokm = 0
            _ID_TbItemHokm_Transfer = 0
            _ID_TbHBedehiKosor = 0
        End Sub
    End Class
End Class
