''' <summary>
''' Builds a typed DataTable named Tb119 and the matching column list over a source with the same
''' alias, plus two joined sources aliased Tb_Options and Tb_Ghanon. Column names are kept as public
''' constants, so the table, the query aliases and callers share one spelling. The constructor calls
''' _BuildTable, which gives the count columns Integer type and the flag columns Boolean type. Their
''' defaults of 0 and False mean that rows created in code start with defined values. _GetSqlCommand
''' returns only the column list; the caller supplies SELECT, FROM and the joins.
''' </summary>
Public Class ClsTbSavabeghForCalcPadashPaianKhedmatView
    Inherits DataTable
    Public Const _TablesName As String = "Tb119"
    Public Const _ID_TbSavabeghForCalcPadashPaianKhedmat As String = "ID_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _Sharhe_TbSavabeghForCalcPadashPaianKhedmat As String = "Sharhe_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _Days_TbSavabeghForCalcPadashPaianKhedmat As String = "Days_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _Month_TbSavabeghForCalcPadashPaianKhedmat As String = "Month_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _Years_TbSavabeghForCalcPadashPaianKhedmat As String = "Years_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat As String = "CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat As String = "CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat As String = "CalcByUser_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _Id_TbPrs As String = "Id_TbPrs"

    Public Const _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The constant's name carries the table suffix, but its value is plain ID_TbUser, which
    ''' matches the column selected as Tb119.ID_TbUser.
    ''' </summary>
    Public Const _ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat As String = "ID_TbUser"
    Public Const _ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer As String = "ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer"

    Public Const _Col_Options As String = "Col_Options"
    Public Const _Col_Ghanon As String = "Col_Ghanon"
    Public Sub New()
        Call _BuildTable(_for_Print:=False)
    End Sub
    Public Sub _BuildTable(Optional ByVal _for_Print As Boolean = False)
        Me.TableName = _TablesName
        ' Columns.Add with only a name creates a String column. This one and the ID columns added
        ' at the end hold text.
        Columns.Add(_Sharhe_TbSavabeghForCalcPadashPaianKhedmat)
        Me.Columns.Add(_Days_TbSavabeghForCalcPadashPaianKhedmat, GetType(Integer))
        ' DefaultValue fills the column when a row is created through NewRow without a value for
        ' it. A new row therefore reads Days as 0 instead of DBNull.
        Me.Columns(_Days_TbSavabeghForCalcPadashPaianKhedmat).DefaultValue = 0
        Me.Columns.Add(_Month_TbSavabeghForCalcPadashPaianKhedmat, GetType(Integer))
        Me.Columns(_Month_TbSavabeghForCalcPadashPaianKhedmat).DefaultValue = 0
        Me.Columns.Add(_Years_TbSavabeghForCalcPadashPaianKhedmat, GetType(Integer))
        Me.Columns(_Years_TbSavabeghForCalcPadashPaianKhedmat).DefaultValue = 0

        ' All five Boolean columns default to False. The query below also coalesces each of them,
        ' so neither new rows nor loaded rows carry null flags.
        Me.Columns.Add(_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat, GetType(Boolean))
        Me.Columns(_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat).DefaultValue = False

        Me.Columns.Add(_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat, GetType(Boolean))
        Me.Columns(_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat).DefaultValue = False

        Me.Columns.Add(_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat, GetType(Boolean))
        Me.Columns(_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat).DefaultValue = False

        Me.Columns.Add(_Col_Options, GetType(Boolean))
        Me.Columns(_Col_Options).DefaultValue = False

        Me.Columns.Add(_Col_Ghanon, GetType(Boolean))
        Me.Columns(_Col_Ghanon).DefaultValue = False


        Columns.Add(_Id_TbPrs)
        Columns.Add(_ID_TbSavabeghForCalcPadashPaianKhedmat)
        Columns.Add(_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat)
        Me.Columns.Add(_ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer)
    End Sub
    Public Shared Function _GetSqlCommand() As String
        Dim _Sql As String = String.Empty
        _Sql &= "Tb119.ID_TbSavabeghForCalcPadashPaianKhedmat,"
        _Sql &= "Tb119.ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
        _Sql &= "Tb119.Sharhe_TbSavabeghForCalcPadashPaianKhedmat,"
        _Sql &= "Tb119.Days_TbSavabeghForCalcPadashPaianKhedmat,"
        _Sql &= "Tb119.Month_TbSavabeghForCalcPadashPaianKhedmat,"
        _Sql &= "Tb119.Years_TbSavabeghForCalcPadashPaianKhedmat,"
        ' Coalesce replaces a null stored flag with 'False', so the Boolean column receives False
        ' instead of DBNull.
        _Sql &= "Coalesce(Tb119.CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat,'False') as CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat,"
        _Sql &= "Coalesce(Tb119.CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat,'False') as CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat,"
        _Sql &= "Coalesce(Tb119.CalcByUser_TbSavabeghForCalcPadashPaianKhedmat,'False') as CalcByUser_TbSavabeghForCalcPadashPaianKhedmat,"
        _Sql &= "Tb119.ID_TbUser,"
        ' No comma follows this item, because the next two appends start with their own leading
        ' comma.
        _Sql &= "Tb119.Id_TbPrs"

        ' Tb_Options and Tb_Ghanon must be aliases defined in the calling query. A null from
        ' either one reads as 'False'.
        _Sql &= ",Coalesce(Tb_Options.Col_Options,'False') as  Col_Options"
        _Sql &= ",Coalesce(Tb_Ghanon.Col_Ghanon,'False') as  Col_Ghanon"
        Return _Sql
    End Function

    Public Class InfoTable
        Public _Sharhe_TbSavabeghForCalcPadashPaianKhedmat As String = String.Empty
        ''' <summary>
        ''' Assigning Nothing to an Integer or Long gives 0, so these fields start at 0 just like
        ''' explicit zeros.
        ''' </summary>
        Public _Days_TbSavabeghForCalcPadashPaianKhedmat As Integer = Nothing
        Public _Month_TbSavabeghForCalcPadashPaianKhedmat As Integer = Nothing
        Public _Years_TbSavabeghForCalcPadashPaianKhedmat As Integer = Nothing
        ''' <summary>
        ''' This field has no initializer, so it starts as Nothing rather than as an empty string.
        ''' </summary>
        Public _SharheBime_TbSavabeghForCalcPadashPaianKhedmat As String
        ''' <summary>
        ''' The three Calc flags are Integer here, although the table holds them as Boolean, so
        ''' values copied between the two need a conversion.
        ''' </summary>
        Public _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat As Integer = Nothing
        Public _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat As Integer = Nothing
        Public _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat As Integer = Nothing
        Public _Id_TbPrs As Long = Nothing
        Public _ID_TbSavabeghForCalcPadashPaianKhedmat As Long = Nothing

        Public _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = Nothing

        Public _ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat As Long = Nothing
        Public _ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer As Long = Nothing

        ''' <summary>
        ''' Change flags start as _Updated._No. They exist only for the description, the three
        ''' counts and the three Calc flags.
        ''' </summary>
        Public _Update_Sharhe_TbSavabeghForCalcPadashPaianKhedmat As _Updated = _Updated._No
        Public _Update_Days_TbSavabeghForCalcPadashPaianKhedmat As _Updated = _Updated._No
        Public _Update_Month_TbSavabeghForCalcPadashPaianKhedmat As _Updated = _Updated._No
        Public _Update_Years_TbSavabeghForCalcPadashPaianKhedmat As _Updated = _Updated._No
        Public _Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat As _Updated = _Updated._No
        Public _Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat As _Updated = _Updated._No
        Public _Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat As _Updated = _Updated._No


    End Class
End Class
