' Defines a DataTable subclass named Tb69 with a fixed set of person and document columns, and a
' shared function that builds the comma-separated SELECT item list used to read such rows. The
' function picks one of two dialects from the shared _Current_DataBase value: on Network or
' Local_SqlExperss each item comes from _GetString_DecryptByPassPhrase, otherwise it is written as
' a plain 'TbX.ColY as Alias'. Both dialects start with twelve person items from Tb22, then add or
' substitute the items for the chosen _AllTypeHokm document type. The returned text carries
' neither SELECT nor FROM, so the caller supplies the tables, joins and the aliases each list
' names. A nested InfoTable class and two enums carry per-row values and selection settings.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Common

''' <summary>
''' The class adds no rows itself; its constructor fixes the schema, and the shared _GetSqlCommand
''' only returns text that other code runs to get rows for it.
''' </summary>
Public Class ClsPrintAllFormView
    Inherits DataTable


    ''' <summary>
    ''' Becomes TableName in _BuildTable. The _Bazneshastegi lists and the server _Fot list also
    ''' read columns from a source named Tb69, so the two uses of the name must agree if either is
    ''' changed.
    ''' </summary>
    Public Const _TablesName As String = "Tb69"

#Region "Column Name"

    ''' <summary>
    ''' Each constant is both a DataTable column name in _BuildTable and, on the server path, the
    ''' alias argument passed to _GetString_DecryptByPassPhrase. On the local path the aliases are
    ''' literal text such as 'Tb22.Col135 as Code', so changing a constant's value changes the
    ''' server alias and the table column but leaves the local alias as it was, and the two paths
    ''' then disagree.
    ''' </summary>
    Public Const _Code As String = "Code"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _NFather As String = "NFather"
    Public Const _CMeli As String = "CMeli"
    Public Const _ShSh As String = "ShSh"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _Jensiat As String = "Jensiat"
    Public Const _Status_Taahol As String = "Status_Taahol"
    Public Const _Status As String = "Status"
    Public Const _Type_Event As String = "Type_Event"
    Public Const _Serial As String = "Serial"
    Public Const _ID_ClsPrintAllForm As String = "ID_ClsPrintAllForm"

    ''' <summary>
    ''' This constant and the ones after it, other than _dtEjra and _Registered_Calrorio, get no
    ''' table column in _BuildTable; several of them appear only as alias arguments in
    ''' _GetSqlCommand.
    ''' </summary>
    Public Const _ID_ClsPrintAllForm_Transfer As String = "ID_ClsPrintAllForm_Transfer"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _dtEjra As String = "dtEjra"
    Public Const _DtRegister As String = "DtRegister"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _Type_Sub As String = "Type_Sub"
    Public Const _ID_Edit As String = "ID_Edit"
    Public Const _GorohErfaghi As String = "GorohErfaghi"
    Public Const _GorohTashvighi As String = "GorohTashvighi"
    Public Const _DtMoafiatKosor As String = "DtMoafiatKosor"
    Public Const _YearEjra As String = "YearEjra"
    Public Const _Registered_Calrorio As String = "Registered_Calrorio"
#End Region


    ''' <summary>
    ''' Builds the schema at construction, so a new instance already has its fifteen columns before
    ''' any row is added to it.
    ''' </summary>
    Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Must run only once per instance: the constructor already calls it, and a second call makes
    ''' Columns.Add throw DuplicateNameException on the first name that is already present.
    ''' </summary>
    Sub _BuildTable()
        Me.TableName = _TablesName

        ' Columns.Add with only a name creates a String column, so every column here except Serial
        ' holds text; a numeric or date value placed in one of them must convert to String.
        Me.Columns.Add(_Code)
        Me.Columns.Add(_Name)
        Me.Columns.Add(_Family)
        Me.Columns.Add(_NFather)
        Me.Columns.Add(_CMeli)
        Me.Columns.Add(_ShSh)
        Me.Columns.Add(_ID_TbPrs)
        Me.Columns.Add(_Jensiat)
        Me.Columns.Add(_Status_Taahol)
        Me.Columns.Add(_Status)
        Me.Columns.Add(_Type_Event)
        ' Serial is the only typed column, Long. The server _Test list converts Serial to
        ' numeric(18,0) with NULL as 0; eighteen digits stay below Long.MaxValue, so such a value
        ' fits this column.
        Me.Columns.Add(_Serial, GetType(Long))
        Me.Columns.Add(_ID_ClsPrintAllForm)

        ' No list built by _GetSqlCommand has a Registered_Calrorio item, so a row filled from one
        ' of those queries gets no value for this column from the query itself.
        Me.Columns.Add(_dtEjra)
        Me.Columns.Add(_Registered_Calrorio)
    End Sub

    ''' <summary>
    ''' Returns a SELECT item list for document type _var_Type, which defaults to _Test. With _Reset
    ''' True the document branches drop the twelve person items and return only their own seventeen.
    ''' Example, local path, _Bazneshastegi, _Reset False: twelve Tb22 items then seventeen Tb69
    ''' items, 29 in all, starting 'Tb22.Col135 as Code,'. With _Reset True the text starts
    ''' 'Tb69.Col746 as ID_TbPrs,' and holds 17 items.
    ''' </summary>
    Public Shared Function _GetSqlCommand(Optional _var_Type As ClsGlobal._AllTypeHokm = ClsGlobal._AllTypeHokm._Test, Optional _Reset As Boolean = False) As String
        ' The function name is the result variable. Every branch either appends to it with &= or
        ' overwrites it with =, and that choice decides whether the person header survives.
        _GetSqlCommand = String.Empty

        ' The dialect follows _Current_DataBase, read afresh on each call, so the same arguments
        ' can give different text if that shared value changes between calls. Or evaluates both
        ' comparisons every time.
        If _Current_DataBase = _TypeDataBase.Network Or
           _Current_DataBase = _TypeDataBase.Local_SqlExperss Then

            ' Server person header: each helper call receives the source column and its alias, and
            ' its result takes the place of the local form 'Tb22.Col135 as Code'. Every header
            ' item is followed by a comma, so the branch that appends to it must begin with an
            ' item, never with a comma.
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col135", _Code, _TypeItem._Select_Hedear, False, "", False) & ","
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col136", _Name, _TypeItem._Select_Hedear, False, "", False) & ","
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col137", _Family, _TypeItem._Select_Hedear, False, "", False) & ","
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col138", _NFather, _TypeItem._Select_Hedear, False, "", False) & ","
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col139", _CMeli, _TypeItem._Select_Hedear, False, "", False) & ","
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col140", _ShSh, _TypeItem._Select_Hedear, False, "", False) & ","
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col888", _Status_Taahol, _TypeItem._Select_Hedear, False, "", False) & ","
            ' StatusWife_TbPrs, ID_Mantaghe and StateBaz are passed as literal aliases because the
            ' class has no constant for them, and none of the three is a column of this table.
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col891", "StatusWife_TbPrs", _TypeItem._Select_Hedear, False, "", False) & ","
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col144", _Jensiat, _TypeItem._Select_Hedear, False, "", False) & ","
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col722", "ID_Mantaghe", _TypeItem._Select_Hedear, False, "", False) & ","
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col176", "StateBaz", _TypeItem._Select_Hedear, False, "", False) & ","
            ' DtMoafiatKosor closes the header; its trailing comma is what lets a document branch
            ' append its first item directly.
            _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col2147", _DtMoafiatKosor, _TypeItem._Select_Hedear, False, "", False) & ","

            ' Each Case either keeps the header and adds seventeen document items, or replaces the
            ' text with its own list. Every branch ends its text without a trailing comma, so the
            ' caller can append its FROM clause straight after the result.
            Select Case _var_Type

                Case _AllTypeHokm._Bazneshastegi
                    ' _Reset is checked inside each branch that appends. Branches that assign with
                    ' = ignore it, since they discard the header whatever its value.
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    ' Every document branch, on both paths, yields the same 17 aliases in the same
                    ' order: ID_TbPrs, dtEjra, DtRegister, ID_ClsPrintAllForm_Transfer, Status,
                    ' Type_Event, Serial, ID_ClsPrintAllForm, Type_Sub, ID_Edit, GorohErfaghi,
                    ' GorohTashvighi, DtEnd and the four Calrorio codes. _Sanavat_ByFormType and Case
                    ' Else read these back by bare name, so renaming or dropping one in a single
                    ' branch breaks them.
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col746", _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col769", _dtEjra, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col747", _DtRegister, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col854", _ID_ClsPrintAllForm_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col798", _Status, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col799", _Type_Event, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col825", _Serial, _TypeItem._Select_Hedear, False, "", False) & ","
                    ' ID_ClsPrintAllForm is written as a bare column, not through the helper; the
                    ' same holds for this alias in every other server document branch.
                    _GetSqlCommand &= "Tb69.Col744 as ID_ClsPrintAllForm,"

                    ' Where this document type has no source, a constant keeps the shape shared
                    ' with the other branches: 0 for Type_Sub and ID_Edit, and '' for DtEnd. The
                    ' four Calrorio codes below are real Tb69 columns; every other document type
                    ' returns -1 for them.
                    _GetSqlCommand &= " 0 as Type_Sub,"
                    _GetSqlCommand &= " 0 as ID_Edit,"

                    ' GorohErfaghi and GorohTashvighi are real columns only here and in the
                    ' _Sodor_Hokm branch; the other server document branches give them the text
                    ' '0'.
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col793", _GorohErfaghi, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col792", _GorohTashvighi, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= " '' as DtEnd,"

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col2119", "CodeMadrak_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col2118", "CodeMSodor_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col2115", "CodePost_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
                    ' The last item has no comma, so adding another item after it means adding a
                    ' comma here first.
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col2120", "CodeReshtehMadrak_Calrorio", _TypeItem._Select_Hedear, False, "", False)

                ' These nine _BedehiKosor values share one Tb32 list, and on this path nothing in
                ' the text depends on which of them was requested, because Type_Event and Type_Sub
                ' come from stored Tb32 columns instead of from _var_Type.
                Case _AllTypeHokm._BedehiKosor_GhirRasmi,
                        _AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii,
                        _AllTypeHokm._BedehiKosor_Erfaghi_Esarat,
                        _AllTypeHokm._BedehiKosor_Erfaghi_Razmande,
                        _AllTypeHokm._BedehiKosor_Hagh_Tadris,
                        _AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan,
                        _AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501,
                        _AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402,
                         _AllTypeHokm._BedehiKosor_All
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    ' Unlike the other server branches, these Tb32 items are plain named columns
                    ' with no helper call, and ID_TBPrs keeps its source name with no alias; the
                    ' local Tb32 list reads numbered columns such as Tb32.Col305 instead.
                    _GetSqlCommand &= "Tb32.ID_TBPrs,"
                    _GetSqlCommand &= "Tb32.DtEjra_TbHBedehiKosor as dtEjra,"

                    _GetSqlCommand &= "Tb32.DtSodor_HBedehiKosor as DtRegister,"
                    _GetSqlCommand &= "Tb32.ID_TbHBedehiKosor_Transfer as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Tb32.Status as Status,"
                    ' Server Type_Event is the stored Tb32.Type_Event, while the local list writes
                    ' the numeric _var_Type, so the same row can show different Type_Event values
                    ' on the two paths.
                    _GetSqlCommand &= "Tb32.Type_Event,"
                    _GetSqlCommand &= "Tb32.Serial as Serial,"
                    _GetSqlCommand &= "Tb32.ID_TbHBedehiKosor as ID_ClsPrintAllForm,"
                    ' Type_Sub here is the stored Type_Bedhi value; in the local list it is
                    ' Tb32.Col316.
                    _GetSqlCommand &= "Tb32.Type_Bedhi as Type_Sub,"

                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " '0' as GorohErfaghi,"
                    _GetSqlCommand &= " '0' as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"
                    ' -1 marks the Calrorio codes as absent for this document type. Only
                    ' _Bazneshastegi, and _Fot on server databases, read real values.
                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"


                ' Reads Tb116 through the helper for everything but the key, which is the bare
                ' Tb116.Col2293; Type_Sub, ID_Edit, the two group items and DtEnd are constants.
                Case _AllTypeHokm._MoafiatAzKosor
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb116.Col2294", "ID_TBPrs", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb116.Col2305", _dtEjra, _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb116.Col2300", _DtRegister, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb116.Col2304", _ID_ClsPrintAllForm_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb116.Col2301", _Status, _TypeItem._Select_Hedear, False, "", False) & ","
                    ' Concatenating the enum writes its numeric value, not its name, into the SQL,
                    ' so Type_Event is one constant for every row this list returns.
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb116.Col2302", _Serial, _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= "Tb116.Col2293 as ID_ClsPrintAllForm,"

                    _GetSqlCommand &= " 0  as Type_Sub,"
                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " '0' as GorohErfaghi,"
                    _GetSqlCommand &= " '0' as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"
                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"


                ' Same shape as the _MoafiatAzKosor list, read from Tb117; only the source columns
                ' differ.
                Case _AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb117.Col2385", _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb117.Col2342", _dtEjra, _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb117.Col2347", _DtRegister, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb117.Col2355", _ID_ClsPrintAllForm_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb117.Col2350", _Status, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb117.Col2353", _Serial, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= "Tb117.Col2316 as ID_ClsPrintAllForm,"

                    _GetSqlCommand &= " 0  as Type_Sub,"
                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " '0' as GorohErfaghi,"
                    _GetSqlCommand &= " '0' as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"
                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"


                ' Same shape as the _MoafiatAzKosor list, read from Tb122; only the source columns
                ' differ.
                Case _AllTypeHokm._FormAzKarOftadegi
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb122.Col2435", _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb122.Col2437", _dtEjra, _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb122.Col2439", _DtRegister, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb122.Col2445", _ID_ClsPrintAllForm_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb122.Col2441", _Status, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb122.Col2443", _Serial, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= "Tb122.Col2433 as ID_ClsPrintAllForm,"

                    _GetSqlCommand &= " 0  as Type_Sub,"
                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " '0' as GorohErfaghi,"
                    _GetSqlCommand &= " '0' as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"
                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"

                ' Same shape as the _MoafiatAzKosor list, read from Tb120; only the source columns
                ' differ.
                Case _AllTypeHokm._HazineSafar
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb120.Col2388", _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb120.Col2390", _dtEjra, _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb120.Col2392", _DtRegister, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb120.Col2398", _ID_ClsPrintAllForm_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb120.Col2394", _Status, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb120.Col2396", _Serial, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= "Tb120.Col2386 as ID_ClsPrintAllForm,"

                    _GetSqlCommand &= " 0  as Type_Sub,"
                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " '0' as GorohErfaghi,"
                    _GetSqlCommand &= " '0' as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"
                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"

                ' Both history values share one Tb81 list. On the server path Type_Event is
                ' derived from Col1100, not from _var_Type, so a query for either value returns
                ' the same Type_Event for the same row.
                Case _AllTypeHokm._Register_History_Gangzadeh,
                     _AllTypeHokm._Register_History_FogholadeModiriat
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb81.Col1098", _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb81.Col1102", _dtEjra, _TypeItem._Select_Hedear, False, "", False) & ","

                    ' dtEjra and DtRegister both read Tb81.Col1102, so for these rows the two
                    ' aliases always hold the same value, on both paths.
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb81.Col1102", _DtRegister, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb81.Col1104", _ID_ClsPrintAllForm_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb81.Col1101", _Status, _TypeItem._Select_Hedear, False, "", False) & ","

                    If _Current_DataBase = _TypeDataBase.Network Or
                       _Current_DataBase = _TypeDataBase.Local_SqlExperss Then

                        ' Scalar subquery: it yields 18 when the condition the helper builds on
                        ' Col1100 with 1 holds, 19 when the one with 2 holds, and no row, hence
                        ' NULL, for any other Col1100 value. Example: a row with Col1100 equal to
                        ' 2 gets Type_Event 19.
                        _GetSqlCommand &= "( Select " & 18 & " where "
                        _GetSqlCommand &= _GetString_DecryptByPassPhrase("Col1100", "1", _TypeItem._Select_Condition, True, "Long", True)
                        _GetSqlCommand &= " union Select " & 19 & " where "
                        _GetSqlCommand &= _GetString_DecryptByPassPhrase("Col1100", "2", _TypeItem._Select_Condition, True, "Long", True)

                        _GetSqlCommand &= ") as Type_Event,"
                    Else
                        _GetSqlCommand &= _var_Type & " as Type_Event,"
                    End If

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb81.Col1103", _Serial, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= "Tb81.Col1096 as ID_ClsPrintAllForm,"
                    ' Type_Sub carries Col1100 itself, the same value the server Type_Event above
                    ' is derived from.
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb81.Col1100", _Type_Sub, _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " '0' as GorohErfaghi,"
                    _GetSqlCommand &= " '0' as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"
                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"

                ' Both _Sodor values share the Tb34 list. It is the only server document branch
                ' with a real ID_Edit column, and because Type_Event is the numeric _var_Type,
                ' rows of the two values differ in this list only by that constant.
                Case _AllTypeHokm._Sodor_HokmVaghfeKhedmati, _AllTypeHokm._Sodor_Hokm
                    If _Reset = True Then _GetSqlCommand = String.Empty
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb34.Col365", "Id_TbPrs", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb34.Col332", _dtEjra, _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb34.Col990", _DtRegister, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb34.Col851", _ID_ClsPrintAllForm_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb34.Col347", _Status, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb34.Col346", _Serial, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= "Tb34.Col364 as ID_ClsPrintAllForm,"
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb34.Col345", _Type_Sub, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb34.Col363", _ID_Edit, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb34.Col362", _GorohErfaghi, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb34.Col361", _GorohTashvighi, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= " '' as DtEnd,"

                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"


                ' The three Form_Five_One values share a list whose columns carry no table prefix,
                ' so the FROM supplied with it must expose Id_TbPrs and the _TbHeaderFormFiveOne
                ' columns without a clash. It is the only document branch, on either path, with a
                ' real DtEnd.
                Case _AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati,
                     _AllTypeHokm._Sodor_Form_Five_One_CurrentHokm,
                     _AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= "Id_TbPrs,"
                    _GetSqlCommand &= "DtStart_TbHeaderFormFiveOne as dtEjra,"

                    _GetSqlCommand &= "DtRegister_TbHeaderFormFiveOne as DtRegister,"
                    _GetSqlCommand &= "ID_TbHeaderFormFiveOne_Transfer as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Status_TbHeaderFormFiveOne as Status,"

                    If _Current_DataBase = _TypeDataBase.Network Or
                        _Current_DataBase = _TypeDataBase.Local_SqlExperss Then


                        ' Maps the stored Type_TbHeaderFormFiveOne to Type_Event: 1 gives 14, 2
                        ' gives 15, 3 gives 16, and any other value matches no union member, so
                        ' Type_Event is NULL. The stored type, not _var_Type, decides the number.
                        _GetSqlCommand &= "( Select " & 14 & " where "
                        _GetSqlCommand &= "Type_TbHeaderFormFiveOne=" & 1
                        _GetSqlCommand &= " union Select " & 15 & " where "
                        _GetSqlCommand &= "Type_TbHeaderFormFiveOne=" & 2
                        _GetSqlCommand &= " union Select " & 16 & " where "
                        _GetSqlCommand &= "Type_TbHeaderFormFiveOne=" & 3
                        _GetSqlCommand &= ") as Type_Event,"
                    Else
                        _GetSqlCommand &= _var_Type & " as Type_Event,"
                    End If

                    _GetSqlCommand &= "Serial_TbHeaderFormFiveOne as Serial,"
                    _GetSqlCommand &= "ID_TbHeaderFormFiveOne as ID_ClsPrintAllForm,"
                    ' Type_Sub repeats the raw Type_TbHeaderFormFiveOne, so a row carries both the
                    ' raw type and the number mapped from it.
                    _GetSqlCommand &= "Type_TbHeaderFormFiveOne as Type_Sub,"

                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " '0' as GorohErfaghi,"
                    _GetSqlCommand &= " '0' as GorohTashvighi,"
                    _GetSqlCommand &= "DtEnd_TbHeaderFormFiveOne as DtEnd,"
                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"

                Case _AllTypeHokm._Fot
                    ' _Fot replaces the header entirely. The server list reads the Calrorio codes from
                    ' Tb69, so that query must join Tb69. The local _Fot list has no Calrorio columns
                    ' and no Tb69 reference. ID_TbPrs is read raw from Tb22.Col170.
                    _GetSqlCommand = _GetString_DecryptByPassPhrase("Tb22.Col135", _Code, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col136", _Name, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col137", _Family, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col138", _NFather, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col139", _CMeli, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col140", _ShSh, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= "Tb22.Col170 as ID_TbPrs,"
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col176", "StateBaz", _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col2119", "CodeMadrak_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col2118", "CodeMSodor_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col2115", "CodePost_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb69.Col2120", "CodeReshtehMadrak_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col2147", _DtMoafiatKosor, _TypeItem._Select_Hedear, False, "", False)

                ' Starts from the person header that ClsPrs._GetSqlCommand returns and adds
                ' document items read from a source the caller must name Tab. The server and local
                ' versions differ in how they treat a NULL Status and Serial.
                Case _AllTypeHokm._Test

                    ' A comma is added after the ClsPrs list so the Tab items below can follow it;
                    ' the replacements then edit that combined text.
                    _GetSqlCommand = ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & ","
                    ' Removes the exact texts ' , 0 as Type_Event' and ' , 0 as Status', so those
                    ' aliases come only from Tab below. String.Replace matches case and spacing
                    ' exactly: if the ClsPrs text spells them differently, the placeholder stays
                    ' and the query has two items with that alias.
                    _GetSqlCommand = _GetSqlCommand.Replace(" , 0 as Type_Event", "")
                    _GetSqlCommand = _GetSqlCommand.Replace(" , 0 as Status", "")
                    ' Each Replace prefixes every occurrence of the comma-led name with Tb22. It
                    ' matches by prefix, so ',ID_TbPrsX' would also become ',Tb22.ID_TbPrsX',
                    ' while a name already written as ',Tb22.GorohErfaghi' is left alone because
                    ' its comma is followed by Tb22.
                    _GetSqlCommand = _GetSqlCommand.Replace(",GorohErfaghi", ",Tb22.GorohErfaghi")
                    _GetSqlCommand = _GetSqlCommand.Replace(",GorohTashvighi", ",Tb22.GorohTashvighi")
                    _GetSqlCommand = _GetSqlCommand.Replace(",ID_TbPrs", ",Tb22.ID_TbPrs")
                    ' From here on each item reads Tab, which must expose dtEjra, Status,
                    ' Type_Event and every other alias named below; the group items are not taken
                    ' from Tab.
                    _GetSqlCommand &= " Tab.dtEjra,"
                    _GetSqlCommand &= " Tab.DtRegister,"
                    _GetSqlCommand &= " Tab.ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= " Tab.Status,"
                    _GetSqlCommand &= " Tab.Type_Event,"
                    ' A NULL Serial becomes 0 before the conversion, and numeric(18,0) holds no
                    ' fraction, so any fractional Serial is rounded to a whole number.
                    _GetSqlCommand &= "convert(numeric(18,0), coalesce(Tab.Serial,0)) as Serial,"
                    _GetSqlCommand &= " Tab.ID_ClsPrintAllForm,"

                    _GetSqlCommand &= " Tab.Type_Sub,"
                    _GetSqlCommand &= " tab.DtEnd,"

                    _GetSqlCommand &= " tab.CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " tab.CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " tab.CodePost_Calrorio,"
                    _GetSqlCommand &= " tab.CodeReshtehMadrak_Calrorio,"
                    ' On server databases ID_Edit comes last, but on local databases it comes
                    ' before the Calrorio codes. Consumers must read these columns by name, not by
                    ' position.
                    _GetSqlCommand &= " tab.ID_Edit"

                ' Keeps only nine person items, with ID_TbPrs read raw from Tb22.Col170; it has no
                ' document columns and ignores _Reset.
                Case _AllTypeHokm._Test2
                    _GetSqlCommand = _GetString_DecryptByPassPhrase("Tb22.Col135", _Code, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col136", _Name, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col137", _Family, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col138", _NFather, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col139", _CMeli, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col140", _ShSh, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= "Tb22.Col170 as ID_TbPrs,"
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col176", "StateBaz", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col2147", _DtMoafiatKosor, _TypeItem._Select_Hedear, False, "", False)

                ' Puts ID_TbPrs first, then twelve more person items, among them SnDaftarKol,
                ' which the shared header does not produce.
                Case _AllTypeHokm._Test3
                    _GetSqlCommand = "Tb22.Col170 as ID_TbPrs,"

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col135", _Code, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col136", _Name, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col137", _Family, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col138", _NFather, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col139", _CMeli, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col140", _ShSh, _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col888", _Status_Taahol, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col891", "StatusWife_TbPrs", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col144", _Jensiat, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col454", "SnDaftarKol", _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col176", "StateBaz", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col2147", _DtMoafiatKosor, _TypeItem._Select_Hedear, False, "", False)

                ' With _Reset False the person header stays in front of these bare document names,
                ' so the same FROM must offer both a Tb22 source and the seventeen document
                ' aliases.
                Case _AllTypeHokm._Sanavat_ByFormType
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= "ID_TbPrs,"

                    _GetSqlCommand &= "dtEjra,"
                    _GetSqlCommand &= "DtRegister,"
                    _GetSqlCommand &= "ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Status,"
                    _GetSqlCommand &= "Type_Event,"
                    _GetSqlCommand &= "Serial,"
                    _GetSqlCommand &= "ID_ClsPrintAllForm,"

                    _GetSqlCommand &= "Type_Sub,"
                    _GetSqlCommand &= "ID_Edit,"
                    _GetSqlCommand &= "GorohErfaghi,"
                    _GetSqlCommand &= "GorohTashvighi,"
                    _GetSqlCommand &= "DtEnd,"

                    _GetSqlCommand &= "CodeMadrak_Calrorio,"
                    _GetSqlCommand &= "CodeMSodor_Calrorio,"
                    _GetSqlCommand &= "CodePost_Calrorio,"
                    _GetSqlCommand &= "CodeReshtehMadrak_Calrorio"


                ' Twelve person items and no document columns; _Reset has no effect because the
                ' header is replaced.
                Case _AllTypeHokm._Shart2_Khedmat_Moadel
                    _GetSqlCommand = _GetString_DecryptByPassPhrase("Tb22.Col135", _Code, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col136", _Name, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col137", _Family, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col138", _NFather, _TypeItem._Select_Hedear, False, "", False) & ","

                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col139", _CMeli, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col140", _ShSh, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= "Tb22.Col170 as ID_TbPrs,"
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col144", _Jensiat, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col888", _Status_Taahol, _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col454", "SnDaftarKol", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col176", "StateBaz", _TypeItem._Select_Hedear, False, "", False) & ","
                    _GetSqlCommand &= _GetString_DecryptByPassPhrase("Tb22.Col2147", _DtMoafiatKosor, _TypeItem._Select_Hedear, False, "", False)

                ' Bare names with no table prefix and no helper call, identical on both paths, so
                ' the source must already expose these eleven aliases. No DtRegister or other
                ' document alias is selected.
                Case _AllTypeHokm._header_without_DtRegister
                    _GetSqlCommand = "Code,"
                    _GetSqlCommand &= "Name,"
                    _GetSqlCommand &= "Family,"
                    _GetSqlCommand &= "NFather,"
                    _GetSqlCommand &= "CMeli,"
                    _GetSqlCommand &= "ShSh,"
                    _GetSqlCommand &= "ID_TbPrs,"
                    _GetSqlCommand &= "Jensiat,"
                    _GetSqlCommand &= "Status_Taahol,"
                    _GetSqlCommand &= "SnDaftarKol,"
                    _GetSqlCommand &= "StateBaz"

                ' Any _var_Type not matched above lands here and selects 28 bare aliases, the same
                ' on both paths. ID_TbPrs is the only qualified item, so the FROM must name a Tb22
                ' that has an ID_TbPrs column.
                Case Else
                    _GetSqlCommand = "Code,"
                    _GetSqlCommand &= "Name,"
                    _GetSqlCommand &= "Family,"
                    _GetSqlCommand &= "NFather,"
                    _GetSqlCommand &= "CMeli,"
                    _GetSqlCommand &= "ShSh,"
                    _GetSqlCommand &= "Tb22.ID_TbPrs,"
                    _GetSqlCommand &= "Jensiat,"
                    _GetSqlCommand &= "Status_Taahol,"
                    _GetSqlCommand &= "SnDaftarKol,"
                    _GetSqlCommand &= "StateBaz,"

                    _GetSqlCommand &= "Status,"
                    _GetSqlCommand &= "Type_Event,"
                    _GetSqlCommand &= "Type_Sub,"
                    _GetSqlCommand &= "Serial,"
                    _GetSqlCommand &= "ID_ClsPrintAllForm,"
                    _GetSqlCommand &= "ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "dtEjra,"

                    _GetSqlCommand &= "DtRegister,"
                    _GetSqlCommand &= "ID_Edit,"
                    _GetSqlCommand &= "GorohErfaghi,"
                    _GetSqlCommand &= "GorohTashvighi,"
                    _GetSqlCommand &= "DtEnd,"

                    _GetSqlCommand &= "CodeMadrak_Calrorio,"
                    _GetSqlCommand &= "CodeMSodor_Calrorio,"
                    _GetSqlCommand &= "CodePost_Calrorio,"
                    _GetSqlCommand &= "CodeReshtehMadrak_Calrorio"
            End Select

        Else
            ' Local person header: the same twelve aliases, in the same order as the server
            ' header, written as plain column references.
            _GetSqlCommand &= "Tb22.Col135 as Code,"
            _GetSqlCommand &= "Tb22.Col136 as Name,"
            _GetSqlCommand &= "Tb22.Col137 as Family,"
            _GetSqlCommand &= "Tb22.Col138 as NFather,"
            _GetSqlCommand &= "Tb22.Col139 as CMeli,"
            _GetSqlCommand &= "Tb22.Col140 as ShSh,"
            _GetSqlCommand &= "Tb22.Col888 as Status_Taahol,"
            _GetSqlCommand &= "Tb22.Col891 as StatusWife_TbPrs,"
            _GetSqlCommand &= "Tb22.Col144 as Jensiat,"
            _GetSqlCommand &= "Tb22.Col722 as ID_Mantaghe,"
            _GetSqlCommand &= "Tb22.Col176 as StateBaz,"
            _GetSqlCommand &= "Tb22.Col2147 as DtMoafiatKosor,"


            ' The local cases take the same _var_Type values as the server ones; where a branch
            ' forms an item differently, that branch notes it.
            Select Case _var_Type

                Case _AllTypeHokm._Bazneshastegi
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    ' The same seventeen items as the server _Bazneshastegi list, as plain Tb69
                    ' references, with the Calrorio codes taken from Tb69.
                    _GetSqlCommand &= "Tb69.Col746 as ID_TbPrs,"
                    _GetSqlCommand &= "Tb69.Col769 as dtEjra,"
                    _GetSqlCommand &= "Tb69.Col747 as DtRegister,"
                    _GetSqlCommand &= "Tb69.Col854 as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Tb69.Col798 as Status,"
                    _GetSqlCommand &= "Tb69.Col799 as Type_Event,"
                    _GetSqlCommand &= "Tb69.Col825 as Serial,"
                    _GetSqlCommand &= "Tb69.Col744 as ID_ClsPrintAllForm,"

                    _GetSqlCommand &= " 0 as Type_Sub,"
                    _GetSqlCommand &= " 0 as ID_Edit,"

                    _GetSqlCommand &= "Tb69.Col793 as GorohErfaghi,"
                    _GetSqlCommand &= "Tb69.Col792 as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"

                    _GetSqlCommand &= "Tb69.Col2119 as  CodeMadrak_Calrorio,"
                    _GetSqlCommand &= "Tb69.Col2118 as  CodeMSodor_Calrorio,"
                    _GetSqlCommand &= "Tb69.Col2115 as  CodePost_Calrorio,"
                    _GetSqlCommand &= "Tb69.Col2120 as  CodeReshtehMadrak_Calrorio"

                Case _AllTypeHokm._BedehiKosor_GhirRasmi,
                    _AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii,
                    _AllTypeHokm._BedehiKosor_Erfaghi_Esarat,
                    _AllTypeHokm._BedehiKosor_Erfaghi_Razmande,
                    _AllTypeHokm._BedehiKosor_Hagh_Tadris,
                    _AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan,
                    _AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501,
                    _AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402,
                    _AllTypeHokm._BedehiKosor_All

                    If _Reset = True Then _GetSqlCommand = String.Empty

                    ' The local Tb32 list reads numbered columns, and Type_Event is the numeric
                    ' _var_Type rather than a stored column, so on this path the nine _BedehiKosor
                    ' values are told apart by Type_Event.
                    _GetSqlCommand &= "Tb32.Col305 as ID_TBPrs,"
                    _GetSqlCommand &= "Tb32.Col941 as dtEjra,"

                    _GetSqlCommand &= "Tb32.Col308 as DtRegister,"
                    _GetSqlCommand &= "Tb32.Col855 as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Tb32.Col612 as Status,"
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= "Tb32.Col829 as Serial,"
                    _GetSqlCommand &= "Tb32.Col304 as ID_ClsPrintAllForm,"
                    _GetSqlCommand &= "Tb32.Col316 as Type_Sub,"

                    _GetSqlCommand &= " 0 as ID_Edit,"
                    ' Here and in the local _MoafiatAzKosor, history and Form_Five_One lists the
                    ' group constants are the number 0, whereas the matching server lists give the
                    ' text '0'.
                    _GetSqlCommand &= " 0 as GorohErfaghi,"
                    _GetSqlCommand &= " 0 as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"

                    _GetSqlCommand &= " -1 as  CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodeReshtehMadrak_Calrorio"

                Case _AllTypeHokm._MoafiatAzKosor
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= "Tb116.Col2294 as ID_TBPrs,"
                    _GetSqlCommand &= "Tb116.Col2305 as dtEjra,"

                    _GetSqlCommand &= "Tb116.Col2300 as DtRegister,"
                    _GetSqlCommand &= "Tb116.Col2304 as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Tb116.Col2301 as Status,"
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= "Tb116.Col2302 as Serial,"

                    _GetSqlCommand &= "Tb116.Col2293 as ID_ClsPrintAllForm,"

                    _GetSqlCommand &= " 0 as Type_Sub,"
                    _GetSqlCommand &= " 0 as ID_Edit,"

                    _GetSqlCommand &= " 0 as GorohErfaghi,"
                    _GetSqlCommand &= " 0 as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"

                    _GetSqlCommand &= " -1 as  CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodeReshtehMadrak_Calrorio"

                Case _AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= "Tb117.Col2385 as ID_TbPrs,"
                    _GetSqlCommand &= "Tb117.Col2342 as dtEjra,"

                    _GetSqlCommand &= "Tb117.Col2347 as DtRegister,"
                    _GetSqlCommand &= "Tb117.Col2355 as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Tb117.Col2350 as Status,"
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= "Tb117.Col2353 as Serial,"
                    _GetSqlCommand &= "Tb117.Col2316 as ID_ClsPrintAllForm,"

                    _GetSqlCommand &= " 0  as Type_Sub,"
                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " '0' as GorohErfaghi,"
                    _GetSqlCommand &= " '0' as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"

                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"

                Case _AllTypeHokm._FormAzKarOftadegi
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= "Tb122.Col2435 as ID_TbPrs,"
                    _GetSqlCommand &= "Tb122.Col2437 as dtEjra,"

                    _GetSqlCommand &= "Tb122.Col2439 as DtRegister,"
                    _GetSqlCommand &= "Tb122.Col2445 as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Tb122.Col2441 as Status,"
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= "Tb122.Col2443 as Serial,"
                    _GetSqlCommand &= "Tb122.Col2433 as ID_ClsPrintAllForm,"
                    _GetSqlCommand &= " 0  as Type_Sub,"
                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " '0' as GorohErfaghi,"
                    _GetSqlCommand &= " '0' as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"

                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"

                Case _AllTypeHokm._HazineSafar
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= "Tb120.Col2388 as ID_TbPrs,"
                    _GetSqlCommand &= "Tb120.Col2390 as dtEjra,"

                    _GetSqlCommand &= "Tb120.Col2392 as DtRegister,"
                    _GetSqlCommand &= "Tb120.Col2398 as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Tb120.Col2394 as Status,"
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= "Tb120.Col2396 as Serial,"
                    _GetSqlCommand &= "Tb120.Col2386 as ID_ClsPrintAllForm,"

                    _GetSqlCommand &= " 0  as Type_Sub,"
                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " '0' as GorohErfaghi,"
                    _GetSqlCommand &= " '0' as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"

                    _GetSqlCommand &= " -1 as CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as CodeReshtehMadrak_Calrorio"

                Case _AllTypeHokm._Register_History_Gangzadeh,
                     _AllTypeHokm._Register_History_FogholadeModiriat
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= "Tb81.Col1098 as ID_TbPrs,"
                    _GetSqlCommand &= "Tb81.Col1102 as dtEjra,"

                    _GetSqlCommand &= "Tb81.Col1102 as DtRegister,"
                    _GetSqlCommand &= "Tb81.Col1104 as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Tb81.Col1101 as Status,"
                    ' There is no subquery on this path: Type_Event is the numeric _var_Type, so
                    ' the two history values give different numbers only through the requested
                    ' value, while Type_Sub still carries Col1100.
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= "Tb81.Col1103 as Serial,"

                    _GetSqlCommand &= "Tb81.Col1096 as ID_ClsPrintAllForm,"
                    _GetSqlCommand &= "Tb81.Col1100 as Type_Sub,"

                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " 0 as GorohErfaghi,"
                    _GetSqlCommand &= " 0 as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"

                    _GetSqlCommand &= " -1 as  CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodeReshtehMadrak_Calrorio"


                Case _AllTypeHokm._Sodor_HokmVaghfeKhedmati, _AllTypeHokm._Sodor_Hokm
                    If _Reset = True Then _GetSqlCommand = String.Empty
                    _GetSqlCommand &= "Tb34.Col365 as Id_TbPrs,"
                    _GetSqlCommand &= "Tb34.Col332 as dtEjra,"

                    _GetSqlCommand &= "Tb34.Col990 as DtRegister,"
                    _GetSqlCommand &= "Tb34.Col851 as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Tb34.Col347 as Status,"
                    _GetSqlCommand &= _var_Type & " as Type_Event,"
                    _GetSqlCommand &= "Tb34.Col346 as Serial,"
                    _GetSqlCommand &= "Tb34.Col364 as ID_ClsPrintAllForm,"

                    _GetSqlCommand &= "Tb34.Col345 as Type_Sub,"
                    _GetSqlCommand &= "Tb34.Col363  as ID_Edit,"
                    _GetSqlCommand &= "Tb34.Col362  as GorohErfaghi,"
                    _GetSqlCommand &= "Tb34.Col361  as GorohTashvighi,"
                    _GetSqlCommand &= " '' as DtEnd,"

                    _GetSqlCommand &= " -1 as  CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodeReshtehMadrak_Calrorio"

                Case _AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati,
                     _AllTypeHokm._Sodor_Form_Five_One_CurrentHokm,
                     _AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    ' Same unprefixed _TbHeaderFormFiveOne columns as the server Form_Five_One
                    ' list.
                    _GetSqlCommand &= "Id_TbPrs,"
                    _GetSqlCommand &= "DtStart_TbHeaderFormFiveOne as dtEjra,"

                    _GetSqlCommand &= "DtRegister_TbHeaderFormFiveOne as DtRegister,"
                    _GetSqlCommand &= "ID_TbHeaderFormFiveOne_Transfer as ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Status_TbHeaderFormFiveOne as Status,"
                    ' Reads a source column named Type_Event as it is, instead of mapping
                    ' Type_TbHeaderFormFiveOne as the server list does, so the source must provide
                    ' that column.
                    _GetSqlCommand &= "Type_Event as Type_Event,"

                    _GetSqlCommand &= "Serial_TbHeaderFormFiveOne as Serial,"
                    _GetSqlCommand &= "ID_TbHeaderFormFiveOne as ID_ClsPrintAllForm,"
                    _GetSqlCommand &= "Type_TbHeaderFormFiveOne as Type_Sub,"

                    _GetSqlCommand &= " 0 as ID_Edit,"
                    _GetSqlCommand &= " 0 as GorohErfaghi,"
                    _GetSqlCommand &= " 0 as GorohTashvighi,"
                    _GetSqlCommand &= "DtEnd_TbHeaderFormFiveOne as DtEnd,"

                    _GetSqlCommand &= " -1 as  CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodePost_Calrorio,"
                    _GetSqlCommand &= " -1 as  CodeReshtehMadrak_Calrorio"

                Case _AllTypeHokm._Fot
                    ' This local list has only person columns, with no Calrorio codes, unlike the
                    ' server _Fot list.
                    _GetSqlCommand = "Tb22.Col135 as Code,"
                    _GetSqlCommand &= "Tb22.Col136 as Name,"
                    _GetSqlCommand &= "Tb22.Col137 as Family,"
                    _GetSqlCommand &= "Tb22.Col138 as NFather,"
                    _GetSqlCommand &= "Tb22.Col139 as CMeli,"
                    _GetSqlCommand &= "Tb22.Col140 as ShSh,"
                    _GetSqlCommand &= "Tb22.Col170 as ID_TbPrs,"

                    _GetSqlCommand &= "Tb22.Col176 as StateBaz,"
                    _GetSqlCommand &= "Tb22.Col2147 as DtMoafiatKosor"

                Case _AllTypeHokm._Test

                    ' Same ClsPrs call and replacements as the server _Test list, so the same
                    ' exact-text and prefix matching rules apply here.
                    _GetSqlCommand = ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & ","
                    _GetSqlCommand = _GetSqlCommand.Replace(" , 0 as Type_Event", "")
                    _GetSqlCommand = _GetSqlCommand.Replace(" , 0 as Status", "")
                    _GetSqlCommand = _GetSqlCommand.Replace(",GorohErfaghi", ",Tb22.GorohErfaghi")
                    _GetSqlCommand = _GetSqlCommand.Replace(",GorohTashvighi", ",Tb22.GorohTashvighi")
                    _GetSqlCommand = _GetSqlCommand.Replace(",ID_TbPrs", ",Tb22.ID_TbPrs")

                    _GetSqlCommand &= " Tab.dtEjra,"
                    _GetSqlCommand &= " Tab.DtRegister,"
                    _GetSqlCommand &= " Tab.ID_ClsPrintAllForm_Transfer,"
                    ' A NULL Tab.Status becomes 5 and a NULL Tab.Serial becomes 0; unlike the
                    ' server list, Status gets this default and Serial is not converted to
                    ' numeric(18,0).
                    _GetSqlCommand &= "Coalesce(Tab.Status," & 5 & ")as Status,"

                    _GetSqlCommand &= " Tab.Type_Event,"
                    _GetSqlCommand &= " coalesce(Tab.Serial,0) as Serial,"
                    _GetSqlCommand &= " Tab.ID_ClsPrintAllForm,"
                    _GetSqlCommand &= " Tab.Type_Sub,"
                    _GetSqlCommand &= " tab.DtEnd,"

                    _GetSqlCommand &= " tab.ID_Edit,"
                    _GetSqlCommand &= " tab.CodeMadrak_Calrorio,"
                    _GetSqlCommand &= " tab.CodeMSodor_Calrorio,"
                    _GetSqlCommand &= " tab.CodePost_Calrorio,"
                    _GetSqlCommand &= " tab.CodeReshtehMadrak_Calrorio"


                ' The same nine person items as the server _Test2 list, as plain references.
                Case _AllTypeHokm._Test2
                    _GetSqlCommand = "Tb22.Col135 as Code,"
                    _GetSqlCommand &= "Tb22.Col136 as Name,"
                    _GetSqlCommand &= "Tb22.Col137 as Family,"
                    _GetSqlCommand &= "Tb22.Col138 as NFather,"
                    _GetSqlCommand &= "Tb22.Col139 as CMeli,"
                    _GetSqlCommand &= "Tb22.Col140 as ShSh,"
                    _GetSqlCommand &= "Tb22.Col170 as ID_TbPrs,"
                    _GetSqlCommand &= "Tb22.Col176 as StateBaz,"
                    _GetSqlCommand &= "Tb22.Col2147 as DtMoafiatKosor"

                ' Like the server _Test3 list: ID_TbPrs first, then twelve person items including
                ' SnDaftarKol.
                Case _AllTypeHokm._Test3
                    _GetSqlCommand = "Tb22.Col170 as ID_TbPrs,"
                    _GetSqlCommand &= "Tb22.Col135 as Code,"
                    _GetSqlCommand &= "Tb22.Col136 as Name,"
                    _GetSqlCommand &= "Tb22.Col137 as Family,"
                    _GetSqlCommand &= "Tb22.Col138 as NFather,"
                    _GetSqlCommand &= "Tb22.Col139 as CMeli,"
                    _GetSqlCommand &= "Tb22.Col140 as ShSh,"

                    _GetSqlCommand &= "Tb22.Col888 as Status_Taahol,"
                    _GetSqlCommand &= "Tb22.Col891 as StatusWife_TbPrs,"
                    _GetSqlCommand &= "Tb22.Col144 as Jensiat,"
                    _GetSqlCommand &= "Tb22.Col454 as SnDaftarKol,"
                    _GetSqlCommand &= "Tb22.Col176 as StateBaz,"
                    _GetSqlCommand &= "Tb22.Col2147 as DtMoafiatKosor"

                ' The same text as the server _Sanavat_ByFormType list, since bare names need no
                ' helper call.
                Case _AllTypeHokm._Sanavat_ByFormType
                    If _Reset = True Then _GetSqlCommand = String.Empty

                    _GetSqlCommand &= "ID_TbPrs,"

                    _GetSqlCommand &= "dtEjra,"
                    _GetSqlCommand &= "DtRegister,"
                    _GetSqlCommand &= "ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "Status,"
                    _GetSqlCommand &= "Type_Event,"
                    _GetSqlCommand &= "Serial,"
                    _GetSqlCommand &= "ID_ClsPrintAllForm,"

                    _GetSqlCommand &= "Type_Sub,"
                    _GetSqlCommand &= "ID_Edit,"
                    _GetSqlCommand &= "GorohErfaghi,"
                    _GetSqlCommand &= "GorohTashvighi,"
                    _GetSqlCommand &= "DtEnd,"

                    _GetSqlCommand &= "CodeMadrak_Calrorio,"
                    _GetSqlCommand &= "CodeMSodor_Calrorio,"
                    _GetSqlCommand &= "CodePost_Calrorio,"
                    _GetSqlCommand &= "CodeReshtehMadrak_Calrorio"


                Case _AllTypeHokm._Shart2_Khedmat_Moadel
                    _GetSqlCommand = "Tb22.Col135 as Code,"
                    _GetSqlCommand &= "Tb22.Col136 as Name,"
                    _GetSqlCommand &= "Tb22.Col137 as Family,"
                    _GetSqlCommand &= "Tb22.Col138 as NFather,"

                    _GetSqlCommand &= "Tb22.Col139 as CMeli,"
                    _GetSqlCommand &= "Tb22.Col140 as ShSh,"
                    _GetSqlCommand &= "Tb22.Col170 as ID_TbPrs,"
                    _GetSqlCommand &= "Tb22.Col144 as Jensiat,"
                    _GetSqlCommand &= "Tb22.Col888 as Status_Taahol,"

                    _GetSqlCommand &= "Tb22.Col454 as SnDaftarKol,"
                    _GetSqlCommand &= "Tb22.Col176 as StateBaz,"
                    _GetSqlCommand &= "Tb22.Col2147 as DtMoafiatKosor"

                Case _AllTypeHokm._header_without_DtRegister
                    _GetSqlCommand = "Code,"
                    _GetSqlCommand &= "Name,"
                    _GetSqlCommand &= "Family,"
                    _GetSqlCommand &= "NFather,"
                    _GetSqlCommand &= "CMeli,"
                    _GetSqlCommand &= "ShSh,"
                    _GetSqlCommand &= "ID_TbPrs,"
                    _GetSqlCommand &= "Jensiat,"
                    _GetSqlCommand &= "Status_Taahol,"
                    _GetSqlCommand &= "SnDaftarKol,"
                    _GetSqlCommand &= "StateBaz"

                ' The same 28 bare aliases as the server Case Else; any _var_Type not matched by a
                ' local Case lands here.
                Case Else
                    _GetSqlCommand = "Code,"
                    _GetSqlCommand &= "Name,"
                    _GetSqlCommand &= "Family,"
                    _GetSqlCommand &= "NFather,"
                    _GetSqlCommand &= "CMeli,"
                    _GetSqlCommand &= "ShSh,"
                    _GetSqlCommand &= "Tb22.ID_TbPrs,"
                    _GetSqlCommand &= "Jensiat,"
                    _GetSqlCommand &= "Status_Taahol,"
                    _GetSqlCommand &= "SnDaftarKol,"
                    _GetSqlCommand &= "StateBaz,"

                    _GetSqlCommand &= "Status,"
                    _GetSqlCommand &= "Type_Event,"
                    _GetSqlCommand &= "Type_Sub,"
                    _GetSqlCommand &= "Serial,"
                    _GetSqlCommand &= "ID_ClsPrintAllForm,"
                    _GetSqlCommand &= "ID_ClsPrintAllForm_Transfer,"
                    _GetSqlCommand &= "dtEjra,"

                    _GetSqlCommand &= "DtRegister,"
                    _GetSqlCommand &= "ID_Edit,"
                    _GetSqlCommand &= "GorohErfaghi,"
                    _GetSqlCommand &= "GorohTashvighi,"
                    _GetSqlCommand &= "DtEnd,"

                    _GetSqlCommand &= "CodeMadrak_Calrorio,"
                    _GetSqlCommand &= "CodeMSodor_Calrorio,"
                    _GetSqlCommand &= "CodePost_Calrorio,"
                    _GetSqlCommand &= "CodeReshtehMadrak_Calrorio"

            End Select

        End If

    End Function

    ''' <summary>
    ''' Holds the values of one row plus selection settings. Every field is public; all are set to
    ''' 0, empty text or _None, except _Selection, _Start and _End, which take their type defaults:
    ''' None, 0 and 0.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' _YearEjra has a matching constant in the outer class but no table column and no item in
        ''' any SQL list.
        ''' </summary>
        Public _YearEjra As Long = 0

        Public _Code As String = String.Empty

        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _NFather As String = String.Empty

        Public _CMeli As String = String.Empty
        Public _ShSh As String = String.Empty

        Public _ID_TbPrs As Long = 0

        Public _Jensiat As Integer = 0
        Public _Status_Taahol As Integer = 0
        Public _Status As Integer = 0
        Public _Type_Event As Integer = 0

        Public _Serial As Integer = 0

        Public _ID_ClsPrintAllForm As Long = 0

        ''' <summary>
        ''' _Selection starts as None, the member with value 0, because it has no initializer.
        ''' </summary>
        Public _Selection As Selection
        Public _Start As Long
        Public _End As Long
        Public _Type_Selected As _Selected = _Selected._None
    End Class

    ''' <summary>
    ''' Members without an explicit value count up from None = 0, so inserting one in the middle
    ''' renumbers every implicit member after it, up to the next explicit value. Example:
    ''' SendToUpper is 17 and BedehiKosor_GhirRasmi is 18.
    ''' </summary>
    Public Enum Selection
        None
        Logged
        NotLogged
        Sorted
        UpSerial
        SendToSite
        BedehiKosor_All
        Bazneshastegi
        Fot_Shaghel
        Fot_Bazneshasteh
        ChangeVares
        History
        BedehiKosor_HaghOltadris
        Insurance
        Takafol
        Insurance_Export
        Takafol_Export
        SendToUpper
        BedehiKosor_GhirRasmi
        ''' <summary>
        ''' The explicit 20 leaves 19 with no member, so BedehiKosor_Erfaghi_Razmande is 21 and
        ''' FormFiveOne_VaghfeKhedmati is 25.
        ''' </summary>
        BedehiKosor_Erfaghi_Estesnaii = 20
        BedehiKosor_Erfaghi_Razmande
        History_FogholadeModiriat
        History_Gangzade
        Hokm
        FormFiveOne_VaghfeKhedmati

        ''' <summary>
        ''' 1000 sits outside the sequence. RegisterToCalrorio restarts the count at 26, so _ALLForm580
        ''' is 27 and ReportVige_1400_1401 is 42.
        ''' </summary>
        ExistAllTypeHokm = 1000
        RegisterToCalrorio = 26
        _ALLForm580
        BedehiKosor_Erfaghi_Janbazan_FarzandShahid
        BedehiKosor_Sarbazi_14030501
        All_Forms
        FormFiveOne_CurrentHokm
        FormFiveOne_BedehiKosor
        BedehiKosor_Nehzat_After_1402
        MoafiatAzKosor
        BedehiKosor_Erfaghi_Esarat

        PadashPaianKhedmatVaZakhireMorkhasi
        FormAzKarOftadegi
        HazineSafar

        PadashPaianKhedmatVaZakhireMorkhasi_Export
        MorkhasiBedoneHoghoghKhishFarmaei_Export
        Form580_Export

        ReportVige_1400_1401

        ''' <summary>
        ''' Explicit 1001, next to ExistAllTypeHokm's 1000; a member added after it without a value
        ''' would take 1002.
        ''' </summary>
        ExistAllTypeHokm_For_Yearly = 1001
    End Enum

    ''' <summary>
    ''' Explicit values 0 to 3, so reordering these members does not change their numbers; InfoTable
    ''' starts _Type_Selected at _None.
    ''' </summary>
    Public Enum _Selected
        _None = 0
        _Dt_Ejra = 1
        _Dt_Sodor = 2
        _For_View_in_Form580 = 3
    End Enum
End Class
