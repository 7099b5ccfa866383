''' <summary>
''' Builds a small DataTable of parameter rows: three untyped id, type and value columns plus two
''' Boolean flag columns that default to False. The shared _GetSqlCommand returns a select list over
''' Tb20 whose joined columns depend on the requested selection type. A nested InfoTable holds one
''' row's values and range fields.
''' </summary>
Public Class ClsTbPadashPaianKhedmatVaZakhireMorkhasiView
    Inherits DataTable

#Region "Consts Table"
    Public Const _TablesName As String = "PadashPaianKhedmatVaZakhireMorkhasiView"
    Public Const _Id_TbPara As String = "Id_TbPara"
    Public Const _Type_TbPara As String = "Type_TbPara"
    Public Const _Value_TbPara As String = "Value_TbPara"

    Public Const _Col_Ghanon As String = "Col_Ghanon"
    Public Const _Col_Options As String = "Col_Options"
#End Region

#Region "Cunstroctor"
    Public Sub New()
        _BuildTable()
    End Sub

    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_Id_TbPara)
        Columns.Add(_Type_TbPara)
        Columns.Add(_Value_TbPara)
        ' The DefaultValue of False makes new rows start with both flags unset instead of DBNull.
        Columns.Add(_Col_Ghanon, GetType(Boolean))
        Columns(_Col_Ghanon).DefaultValue = False
        Columns.Add(_Col_Options, GetType(Boolean))
        Columns(_Col_Options).DefaultValue = False
    End Sub
#End Region

#Region "Cmd Sql"
    ''' <summary>
    ''' The parameter defaults to _Savabegh, so a call with no argument yields the Tb_Refer_Savabegh
    ''' columns. Coalesce maps a NULL flag to 0, matching the False default of the Boolean columns.
    ''' </summary>
    Public Shared Function _GetSqlCommand(Optional ByVal _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._Savabegh) As String
        Dim _Str As String = String.Empty
        _Str = "Tb20.Id_TbPara"
        _Str &= ",Tb20.Value_TbPara"
        _Str &= ",Tb20.Type_TbPara"

        If _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._Savabegh Then
            _Str &= ",Tb_Refer_Savabegh.Id_Domain"
            _Str &= ",Tb_Refer_Savabegh.Name_Domain"
            _Str &= ",Coalesce(Tb20. Col_Options,0) as Col_Options "
            _Str &= ",Coalesce( Col_Ghanon,0) as Col_Ghanon "
        ElseIf _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtPadashPaianKhedmat Or _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtHazineSafar Or _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtBedehiKosor Then
            _Str &= ",Tb_Refer_CodePardakht.Id_Domain"
            _Str &= ",Tb_Refer_CodePardakht.Name_Domain"
            _Str &= ",Coalesce(Tb20. Col_Options,0) as Col_Options "
            _Str &= ",Coalesce(Tb_Ghanon.Col_Ghanon,0) as Col_Ghanon "
        End If

        Return _Str
    End Function
#End Region

#Region "Info Table"
    Public Class InfoTable
        Public _Type_TbPara As String = String.Empty
        Public _Value_TbPara As String = String.Empty
        Public _Id_TbPara As Int64 = 0
        ''' <summary>
        ''' _Start, _End and _Selection have no initializer, so the two strings start as Nothing and
        ''' _Selection starts at its enum's zero value.
        ''' </summary>
        Public _Start As String
        Public _End As String
        Public _Selection As ClsGlobal._Selection_Log
    End Class

#End Region

End Class
