''' <summary>
''' Describes one view of the TbHPadashPaianKhedmatVaZakhireMorkhasi records in three linked forms:
''' a DataTable whose columns the constructor creates, a shared method that returns the matching SQL
''' column list, and a nested holder of typed values for a single record. The string constants are
''' the one source of column names, and both _BuildTable and _GetSqlCommand read them, so a result
''' set produced from the select list carries the same names as the table's columns. The select list
''' reads record fields through the alias Tb117 and joined fields through Tb22. It also derives Msum
''' and the bank name in SQL rather than reading them from a stored column. _GetSqlCommand is shared
''' and needs no instance, while the table's columns exist only after construction.
''' </summary>
Public Class ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView
    Inherits DataTable

    '''''''''''''''''''''''''''''''''''''''''''''''''''''constant''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Const _TablesName As String = "TbHPadashPaianKhedmatVaZakhireMorkhasiView"

    ''' <summary>
    ''' Most constants below serve twice: as a DataTable column name in _BuildTable, and, after an
    ''' alias prefix, as a column in _GetSqlCommand. A renamed value must still match the database
    ''' column, or the query fails.
    ''' </summary>
    Public Const _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer As String = "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
    Public Const _ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    Public Const _Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    Public Const _DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    Public Const _SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    ''' <summary>
    ''' The Morakhasi totals are kept as a Day and Hour pair rather than as a single figure, both
    ''' for the final value and for the Misarel value below.
    ''' </summary>
    Public Const _SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    Public Const _SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    ''' <summary>
    ''' Only the plain SumHokm and the Misarel Hokm columns get Int64 type in _BuildTable; the
    ''' Ghavanin and OptionsSoftware ones stay text, though InfoTable holds all four as Int64.
    ''' </summary>
    Public Const _SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    ''' <summary>
    ''' The plain value becomes a text column while the Final value is Int64, and only the Final
    ''' value and PadashMorkhasi enter the computed Msum.
    ''' </summary>
    Public Const _PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    Public Const _PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    Public Const _Type_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Type_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    Public Const _DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' Unlike its neighbours, this value carries no table suffix, so both the table column and the
    ''' selected Tb117 column are named Sn_Form; the same holds for Dt_Form below.
    ''' </summary>
    Public Const _SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Sn_Form"
    Public Const _DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Dt_Form"

    ''' <summary>
    ''' Held as text in the DataTable but as a ClsGlobal._StateHokm value in InfoTable, so moving a
    ''' value between the two needs a conversion.
    ''' </summary>
    Public Const _Status_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    Public Const _TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"

    ''' <summary>
    ''' Appears in SQL only after the 'as' keyword, so no database column of this name is required.
    ''' </summary>
    Public Const _Msum As String = "Msum"
    ''' <summary>
    ''' Added as a text column, but _GetSqlCommand does not produce it.
    ''' </summary>
    Public Const _H_Msum As String = "H_Msum"

    ''' <summary>
    ''' These unsuffixed names are selected from the Tb22 alias rather than Tb117.
    ''' </summary>
    Public Const _Code As String = "Code"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _CMeli As String = "CMeli"
    Public Const _NFather As String = "NFather"
    Public Const _ShSh As String = "ShSh"
    Public Const _ShHesab As String = "ShHesab"
    ''' <summary>
    ''' Besides filling its own column, Tb22's Nbank is the last fallback in the Coalesce that fills
    ''' Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.
    ''' </summary>
    Public Const _Nbank As String = "Nbank"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Sub New()
        ' The base DataTable constructor runs first, leaving the column collection empty for
        ' _BuildTable to fill.
        MyBase.New()
        ' Columns are created here, once per instance. _BuildTable is public, and Columns.Add
        ' throws DuplicateNameException on a name already present, so a second call on the same
        ' instance fails at its first column.
        _BuildTable()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub _BuildTable()

        TableName = _TablesName
        ' Columns.Add with only a name creates a String column, so every column added this way
        ' holds text; only the five added with System.Int64 are numeric.
        Columns.Add(_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        Columns.Add(_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        Columns.Add(_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        Columns.Add(_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        Columns.Add(_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        ' Int64 columns sort and sum numerically and reject text that cannot be converted to a
        ' whole number. The text columns around them compare as strings, so "9" sorts after "10".
        Columns.Add(_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi, Type.GetType("System.Int64"))
        Columns.Add(_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, Type.GetType("System.Int64"))

        Columns.Add(_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        ' These two Int64 columns are the operands of Msum in the select list.
        Columns.Add(_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, Type.GetType("System.Int64"))
        Columns.Add(_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, Type.GetType("System.Int64"))

        Columns.Add(_Type_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        Columns.Add(_DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_TbPrs)
        Columns.Add(_SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        ' Column position follows this call order, not the order of the constant declarations, and
        ' it also differs from the select list, so fill and read these columns by name.
        Columns.Add(_ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        Columns.Add(_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
        Columns.Add(_ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        ' These two text columns have no counterpart in _GetSqlCommand, nor any field in
        ' InfoTable.
        Columns.Add(_PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        ' _ShHesab and _Nbank here are separate columns from the suffixed ShHesab and Nbank ones
        ' added earlier, so both versions of each can be present in one row.
        Columns.Add(_Code)
        Columns.Add(_Name)
        Columns.Add(_Family)
        Columns.Add(_CMeli)
        Columns.Add(_NFather)
        Columns.Add(_ShSh)
        Columns.Add(_ShHesab)
        Columns.Add(_Nbank)

        ' A numeric(18,0) plus a numeric(18,0) is at most 1999999999999999998, below Int64's
        ' maximum of 9223372036854775807, so any Msum the query yields fits this column.
        Columns.Add(_Msum, Type.GetType("System.Int64"))
        Columns.Add(_H_Msum)

    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Shared Function _GetSqlCommand(Optional ByVal _Var_Type_Event As Boolean = False) As String

        ' Builds only the comma-separated column list of a SELECT, with no SELECT, FROM or joins.
        ' The statement it goes into must define the aliases Tb117 and Tb22 and a source for the
        ' unqualified Name_Domain column, or the server rejects the query. The string grows by one
        ' column per statement, and each entry ends in a comma except the last.
        Dim _myCommand As String = String.Empty

        ' Qualifying with Tb117 keeps a name unambiguous if a joined table also has a column of
        ' that name.
        _myCommand += "Tb117." & _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer & ","
        _myCommand += "Tb117." & _ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        ' Status sits here rather than first as in _BuildTable; position in the list carries no
        ' meaning as long as consumers match columns by name.
        _myCommand += "Tb117." & _Status_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        ' The Ghavanin, OptionsSoftware and Misarel values each come in Year, Month and Day forms,
        ' and the OptionsSoftware triple is listed Day, Year, Month, as in _BuildTable.
        _myCommand += "Tb117." & _SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _Type_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        ' The Coalesce opens here and closes on the next statement, so the two lines must be
        ' edited together. It returns the first non-NULL of Name_Domain, the record's own bank
        ' name and Tb22's Nbank. With Name_Domain NULL, a record value 'X' and a Tb22 value 'Y',
        ' the result is 'X'; with the first two NULL it is 'Y'. An empty string is not NULL, so an
        ' empty Name_Domain still wins.
        _myCommand += "Coalesce(Name_Domain," & "Tb117." & _Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        ' The alias reuses the record column's name, so the chosen value arrives in the Nbank_
        ' table column, while Tb22's raw Nbank is selected again at the end under its own name.
        _myCommand += "Tb22." & _Nbank & ")" & "as " & _Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        _myCommand += "Tb117." & _ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","

        ' Msum is computed, not stored. Each amount falls back to '0' when NULL, so a record with
        ' only a service bonus still gets a total. For example, 12000000 and NULL give 12000000.
        ' The amounts are read as text, so each is converted before the sum: the table holds Msum
        ' as Int64.
        _myCommand += " convert(numeric(18,0),Coalesce(" & "Tb117." & _PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi & "," & "'0'))" & "+"
        ' If either stored amount is non-NULL text that is not a whole number, the conversion
        ' raises an error and the whole query fails rather than yielding a partial row.
        _myCommand += " convert(numeric(18,0),Coalesce(" & "Tb117." & _PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi & "," & "'0'))" & " as " & _Msum & ","
        _myCommand += "Tb117." & _SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        _myCommand += "Tb117." & _ID_TbPrs & ","
        ' Tb22 columns are selected under their plain names, matching the unsuffixed table columns
        ' added at the end of _BuildTable.
        _myCommand += "Tb22." & _Code & ","
        _myCommand += "Tb22." & _Name & ","
        _myCommand += "Tb22." & _Family & ","
        _myCommand += "Tb22." & _CMeli & ","
        _myCommand += "Tb22." & _NFather & ","
        _myCommand += "Tb22." & _ShSh & ","
        _myCommand += "Tb22." & _ShHesab & ","
        ' The last entry carries no trailing comma, so the returned text can be followed directly
        ' by FROM; adding a column after it means adding a comma here.
        _myCommand += "Tb22." & _Nbank
        Return _myCommand
    End Function
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Class InfoTable
        ''' <summary>
        ''' InfoTable carries one record's values as typed fields, with Int64 for sums and IDs,
        ''' Double for the Zarib fields and strings for the Dt and Time fields, together with
        ''' _Update_ fields. It has no fields for the Tb22 columns or Msum.
        ''' </summary>
        Public _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0

        Public _SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0

        Public _SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0

        Public _SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0

        Public _SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0

        Public _SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0

        Public _PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0

        Public _PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0

        ''' <summary>
        ''' The Zarib values are Double here but text columns in the DataTable, so copying between
        ''' them needs a conversion, and Double-to-text conversion follows the current culture's
        ''' decimal separator.
        ''' </summary>
        Public _Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Double = 0
        Public _Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Double = 0

        Public _Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Double = 0
        Public _Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        ''' <summary>
        ''' _Start and _End have no initializer, so they begin as Nothing rather than as an empty
        ''' string, unlike the other String fields.
        ''' </summary>
        Public _Start, _End As String

        ''' <summary>
        ''' Without an initializer this starts at the enum's zero value.
        ''' </summary>
        Public _Type_Selected As ClsPrintAllFormView._Selected

        Public _Selection As ClsGlobal._Selection_Log = ClsGlobal._Selection_Log._None

        ''' <summary>
        ''' Every _Update_ field starts at _No and names the value field with the same suffix. Some
        ''' value fields, such as Type, DtEjra, SnForm, DtForm and ID_TbPrs, have no such partner.
        ''' </summary>
        Public _Update_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' Int32 here, unlike the Int64 used for the other whole-number fields, and held as text in
        ''' the DataTable.
        ''' </summary>
        Public _Type_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int32 = 0
        Public _DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        ''' <summary>
        ''' ID_TbPrs is the only ID kept as a String, and it starts at the text "0" rather than an
        ''' empty string, so a blank check treats a fresh instance as filled.
        ''' </summary>
        Public _ID_TbPrs As String = CStr(0)
        Public _SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _Status_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi As Int64 = 0
        Public _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer As Int64 = 0
        Public _Update_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class
End Class
