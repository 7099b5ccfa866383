' Describes one kind of record held in Tb122. Each field is known by a readable caption and by a
' stored ColNNNN code. A new instance is a DataTable with one column per caption. _AddColumns
' turns a caption into its code, and _GetSqlCommand returns a ready-made comma-separated column
' list in one of several naming and decryption forms. The nested InfoTable holds one record as
' typed fields with change flags. These parts share no runtime state and agree only through
' matching strings, so renaming a field means editing its constants, the hand-written literals in
' every list and any query text that uses them.
Imports misarel.ClsGlobal

''' <summary>
''' DataTable for one kind of record. Each field has a caption name, which is both the DataTable
''' column name and the SQL alias, and a stored column code in Tb122. _AddColumns maps the caption
''' to the code, and _GetSqlCommand builds the select lists in either naming, with or without
''' decryption.
''' </summary>
Public Class ClsTbHFormAzKarOftadegiData
    Inherits System.Data.DataTable

    ''' <summary>
    ''' Used as the DataTable name and as the "Tb122." prefix written into every select list below.
    ''' A change here does not reach those literal prefixes.
    ''' </summary>
    Public Const _TablesName As String = "Tb122"

    ''' <summary>
    ''' Caption names. These strings are the DataTable column names, the keys accepted by
    ''' _AddColumns and the aliases in the captioned select lists, so all three must agree.
    ''' </summary>
    Public Const _ID_TbHFormAzKarOftadegi As String = "ID_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' Like the other ID captions except ID_TbPrs, this one is a String column in the DataTable but
    ''' a Long field in InfoTable, so copying a value either way needs a conversion, and a
    ''' non-numeric text will not convert into the Long field.
    ''' </summary>
    Public Const _ID_Log_TbHFormAzKarOftadegi As String = "ID_Log_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' This caption and ID_TbPost are the only ones without the _TbHFormAzKarOftadegi suffix. Every
    ''' list writes them bare, so a text search for the suffix will not find them when renaming.
    ''' </summary>
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_Mantaghe_TbHFormAzKarOftadegi As String = "ID_Mantaghe_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' In every select list this caption comes second, straight after the key, even though its code
    ''' Col2445 is numbered after most of the ID group. Result column order therefore does not
    ''' follow code numbers.
    ''' </summary>
    Public Const _ID_TbHFormAzKarOftadegi_Transfer As String = "ID_TbHFormAzKarOftadegi_Transfer"
    Public Const _ID_TbUser_TbHFormAzKarOftadegi As String = "ID_TbUser_TbHFormAzKarOftadegi"

    ''' <summary>
    ''' The DataTable keeps Serial as text, while InfoTable declares it Long and gives it a change
    ''' flag. Moving a value from table to record works only when the text is numeric.
    ''' </summary>
    Public Const _Serial_TbHFormAzKarOftadegi As String = "Serial_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' Dates in this table, such as this one and the DtEjra, DtForm, DtBorn and DtBimari captions,
    ''' are plain String columns. No date type or format is applied here, so sorting or comparing
    ''' them in the DataTable is by text.
    ''' </summary>
    Public Const _DtRegister_TbHFormAzKarOftadegi As String = "DtRegister_TbHFormAzKarOftadegi"

    ''' <summary>
    ''' This is one of the Long-typed columns in _BuildTable. Like the three Khedmat parts, SumHokm
    ''' and the last three captions, it starts at 0 in a new row.
    ''' </summary>
    Public Const _TedadOlad_TbHFormAzKarOftadegi As String = "TedadOlad_TbHFormAzKarOftadegi"
    Public Const _Name_TbHFormAzKarOftadegi As String = "Name_TbHFormAzKarOftadegi"
    Public Const _Family_TbHFormAzKarOftadegi As String = "Family_TbHFormAzKarOftadegi"
    Public Const _Code_TbHFormAzKarOftadegi As String = "Code_TbHFormAzKarOftadegi"
    Public Const _NFather_TbHFormAzKarOftadegi As String = "NFather_TbHFormAzKarOftadegi"
    Public Const _ShSh_TbHFormAzKarOftadegi As String = "ShSh_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' Service length is kept as three separate Long columns, Day, Month and Year, each starting at
    ''' 0. Nothing in this class combines them or checks that a day or month value stays within any
    ''' range.
    ''' </summary>
    Public Const _DayKhedmat_TbHFormAzKarOftadegi As String = "DayKhedmat_TbHFormAzKarOftadegi"
    Public Const _MonthKhedmat_TbHFormAzKarOftadegi As String = "MonthKhedmat_TbHFormAzKarOftadegi"
    Public Const _YearKhedmat_TbHFormAzKarOftadegi As String = "YearKhedmat_TbHFormAzKarOftadegi"

    Public Const _DtEjra_TbHFormAzKarOftadegi As String = "DtEjra_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' The value is "Sn_Form_..." with an underscore, unlike the constant's name. Every SQL list
    ''' and the DataTable column use this value, so match the value, not the constant name.
    ''' </summary>
    Public Const _SnForm_TbHFormAzKarOftadegi As String = "Sn_Form_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' As with the Sn_Form constant above, the value holds an underscore (Dt_Form_) that the
    ''' constant's name lacks. The literals in every list and the DataTable column use the
    ''' underscored value.
    ''' </summary>
    Public Const _DtForm_TbHFormAzKarOftadegi As String = "Dt_Form_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' The DataTable column for Status is text, while InfoTable stores a _StateHokm enum value.
    ''' Code that moves a status between them has to convert between the text and the enum.
    ''' </summary>
    Public Const _Status_TbHFormAzKarOftadegi As String = "Status_TbHFormAzKarOftadegi"
    Public Const _TimeRegister_TbHFormAzKarOftadegi As String = "TimeRegister_TbHFormAzKarOftadegi"

    Public Const _DtBorn_TbHFormAzKarOftadegi As String = "DtBorn_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' The DataTable holds this as text, but the InfoTable field is an Integer, the only Integer
    ''' field there; all the other numeric fields are Long.
    ''' </summary>
    Public Const _StatusTaahol_TbHFormAzKarOftadegi As String = "StatusTaahol_TbHFormAzKarOftadegi"
    Public Const _Address_TbHFormAzKarOftadegi As String = "Address_TbHFormAzKarOftadegi"
    Public Const _ID_TbPost As String = "ID_TbPost"
    Public Const _NamePost_TbHFormAzKarOftadegi As String = "NamePost_TbHFormAzKarOftadegi"
    Public Const _SumHokm_TbHFormAzKarOftadegi As String = "SumHokm_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' Unlike the three other Type captions below, TypeMade gets an untyped String column with no
    ''' default, so a new row holds DBNull here. InfoTable keeps it as a Long that starts at 0.
    ''' </summary>
    Public Const _TypeMade_TbHFormAzKarOftadegi As String = "TypeMade_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' Each numeric Type caption here has a matching Name_ caption holding text. The two are
    ''' selected and mapped as separate columns, and nothing in this class keeps a code and its name
    ''' in step.
    ''' </summary>
    Public Const _TypeBimari_TbHFormAzKarOftadegi As String = "TypeBimari_TbHFormAzKarOftadegi"
    Public Const _Cmeli_TbHFormAzKarOftadegi As String = "Cmeli_TbHFormAzKarOftadegi"
    Public Const _Name_TypeBimari_TbHFormAzKarOftadegi As String = "Name_TypeBimari_TbHFormAzKarOftadegi"
    Public Const _DtBimari_TbHFormAzKarOftadegi As String = "DtBimari_TbHFormAzKarOftadegi"
    Public Const _TypeNazarShoraieOstan_TbHFormAzKarOftadegi As String = "TypeNazarShoraieOstan_TbHFormAzKarOftadegi"
    Public Const _Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi As String = "Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi"
    Public Const _TypeNazarMahalKhedmat_TbHFormAzKarOftadegi As String = "TypeNazarMahalKhedmat_TbHFormAzKarOftadegi"
    Public Const _Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi As String = "Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi"
    ''' <summary>
    ''' These three captions close every select list, and BedonHoghogh is the very last entry. That
    ''' is why its entry is the one written without a trailing comma in each case of _GetSqlCommand.
    ''' </summary>
    Public Const _Estehghaghi_TbHFormAzKarOftadegi As String = "Estehghaghi_TbHFormAzKarOftadegi"
    Public Const _Estelagi_TbHFormAzKarOftadegi As String = "Estelagi_TbHFormAzKarOftadegi"
    Public Const _BedonHoghogh_TbHFormAzKarOftadegi As String = "BedonHoghogh_TbHFormAzKarOftadegi"

    ''' <summary>
    ''' Stored column codes. The "Tb122.ColNNNN" literals in _GetSqlCommand repeat these values by
    ''' hand and are not built from these constants. Renumbering a code means editing every list
    ''' that names it.
    ''' </summary>
    Public Const _Col_ID_TbHFormAzKarOftadegi As String = "Col2433"
    ''' <summary>
    ''' The codes run from Col2433 to Col2472 with no gaps, but they do not follow the caption
    ''' groups. For example, YearKhedmat is Col2448, DayKhedmat and MonthKhedmat are Col2453 and
    ''' Col2454, and Cmeli is Col2463, between the TypeBimari codes.
    ''' </summary>
    Public Const _Col_ID_Log_TbHFormAzKarOftadegi As String = "Col2434"
    Public Const _Col_ID_TbPrs As String = "Col2435"
    Public Const _Col_DtRegister_TbHFormAzKarOftadegi As String = "Col2436"
    Public Const _Col_DtEjra_TbHFormAzKarOftadegi As String = "Col2437"
    ''' <summary>
    ''' The caption that maps to this code is the underscored text Sn_Form_TbHFormAzKarOftadegi, the
    ''' value of _SnForm_TbHFormAzKarOftadegi, not a string spelled like the constant's name.
    ''' </summary>
    Public Const _Col_SnForm_TbHFormAzKarOftadegi As String = "Col2438"
    Public Const _Col_DtForm_TbHFormAzKarOftadegi As String = "Col2439"
    Public Const _Col_ID_Mantaghe_TbHFormAzKarOftadegi As String = "Col2440"
    Public Const _Col_Status_TbHFormAzKarOftadegi As String = "Col2441"
    Public Const _Col_TimeRegister_TbHFormAzKarOftadegi As String = "Col2442"
    Public Const _Col_Serial_TbHFormAzKarOftadegi As String = "Col2443"
    Public Const _Col_ID_TbUser_TbHFormAzKarOftadegi As String = "Col2444"
    Public Const _Col_ID_TbHFormAzKarOftadegi_Transfer As String = "Col2445"

    ''' <summary>
    ''' Worked example: _AddColumns("TedadOlad_TbHFormAzKarOftadegi") matches its case and returns
    ''' "Col2446", which is the same column the literal Tb122.Col2446 names in the source-based
    ''' lists.
    ''' </summary>
    Public Const _Col_TedadOlad_TbHFormAzKarOftadegi As String = "Col2446"
    Public Const _Col_Name_TbHFormAzKarOftadegi As String = "Col2447"
    Public Const _Col_YearKhedmat_TbHFormAzKarOftadegi As String = "Col2448"
    Public Const _Col_Family_TbHFormAzKarOftadegi As String = "Col2449"
    Public Const _Col_Code_TbHFormAzKarOftadegi As String = "Col2450"
    Public Const _Col_NFather_TbHFormAzKarOftadegi As String = "Col2451"
    Public Const _Col_ShSh_TbHFormAzKarOftadegi As String = "Col2452"
    Public Const _Col_DayKhedmat_TbHFormAzKarOftadegi As String = "Col2453"
    Public Const _Col_MonthKhedmat_TbHFormAzKarOftadegi As String = "Col2454"

    Public Const _Col_DtBorn_TbHFormAzKarOftadegi As String = "Col2455"
    Public Const _Col_StatusTaahol_TbHFormAzKarOftadegi As String = "Col2456"
    Public Const _Col_Address_TbHFormAzKarOftadegi As String = "Col2457"
    Public Const _Col_ID_TbPost As String = "Col2458"
    Public Const _Col_NamePost_TbHFormAzKarOftadegi As String = "Col2459"
    Public Const _Col_SumHokm_TbHFormAzKarOftadegi As String = "Col2460"
    Public Const _Col_TypeMade_TbHFormAzKarOftadegi As String = "Col2461"
    Public Const _Col_TypeBimari_TbHFormAzKarOftadegi As String = "Col2462"
    ''' <summary>
    ''' Cmeli's code sits between TypeBimari (Col2462) and Name_TypeBimari (Col2464) in numbering.
    ''' In the select lists, though, Cmeli is read right after Code (Col2450).
    ''' </summary>
    Public Const _Col_Cmeli_TbHFormAzKarOftadegi As String = "Col2463"
    Public Const _Col_Name_TypeBimari_TbHFormAzKarOftadegi As String = "Col2464"
    Public Const _Col_DtBimari_TbHFormAzKarOftadegi As String = "Col2465"
    Public Const _Col_TypeNazarShoraieOstan_TbHFormAzKarOftadegi As String = "Col2466"
    Public Const _Col_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi As String = "Col2467"
    Public Const _Col_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi As String = "Col2468"
    Public Const _Col_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi As String = "Col2469"
    Public Const _Col_Estehghaghi_TbHFormAzKarOftadegi As String = "Col2470"
    Public Const _Col_Estelagi_TbHFormAzKarOftadegi As String = "Col2471"
    Public Const _Col_BedonHoghogh_TbHFormAzKarOftadegi As String = "Col2472"

    ''' <summary>
    ''' Builds the columns here, so a new instance is ready to take rows with no extra call.
    ''' </summary>
    Public Sub New()
        ' The base DataTable constructor leaves the table unnamed and without columns. The Tb122
        ' name and all the columns are set only by the _BuildTable call that follows.
        MyBase.New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Creates every column on this instance. Run it only once per instance: a second call adds
    ''' names that already exist, and the columns collection rejects duplicates with an exception.
    ''' </summary>
    Public Sub _BuildTable()
        ' The name set here is the same Tb122 text the SQL lists hard-code. If this table is added
        ' to a DataSet, that DataSet cannot hold a second table with the same name.
        Me.TableName = _TablesName

        ' Columns added by name only are typed String, so IDs, dates and status values are held
        ' here as text.
        Me.Columns.Add(_ID_TbHFormAzKarOftadegi)
        ' Columns are added in this order, which differs from the order of every list in
        ' _GetSqlCommand. Rows must therefore be filled from query results by column name, not by
        ' position.
        Me.Columns.Add(_ID_Log_TbHFormAzKarOftadegi)
        Me.Columns.Add(_DtRegister_TbHFormAzKarOftadegi)

        ' Typed Long with a default of 0, so a row from NewRow starts at 0 here rather than
        ' DBNull.
        Me.Columns.Add(_TedadOlad_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_TedadOlad_TbHFormAzKarOftadegi).DefaultValue = 0
        ' Name, Family, Code, NFather and ShSh are untyped String columns, so their values are
        ' kept exactly as given, including leading zeros or spaces, with no numeric check.
        Me.Columns.Add(_Name_TbHFormAzKarOftadegi)
        Me.Columns.Add(_Family_TbHFormAzKarOftadegi)
        Me.Columns.Add(_Code_TbHFormAzKarOftadegi)
        Me.Columns.Add(_NFather_TbHFormAzKarOftadegi)
        Me.Columns.Add(_ShSh_TbHFormAzKarOftadegi)

        ' Year is added before Day and Month here. That matches neither the header list (Year,
        ' Day, then Month later on) nor the captioned source list (Year, then Month, then Day).
        Me.Columns.Add(_YearKhedmat_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_YearKhedmat_TbHFormAzKarOftadegi).DefaultValue = 0
        Me.Columns.Add(_DayKhedmat_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_DayKhedmat_TbHFormAzKarOftadegi).DefaultValue = 0
        Me.Columns.Add(_MonthKhedmat_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_MonthKhedmat_TbHFormAzKarOftadegi).DefaultValue = 0

        Me.Columns.Add(_DtEjra_TbHFormAzKarOftadegi)
        ' ID_TbPrs is a String column, and InfoTable also keeps it as String. It is the one ID
        ' field that needs no type conversion when copied between the two.
        Me.Columns.Add(_ID_TbPrs)
        ' The column is named with the underscored value Sn_Form_TbHFormAzKarOftadegi, so indexing
        ' a row by that text finds this column.
        Me.Columns.Add(_SnForm_TbHFormAzKarOftadegi)
        Me.Columns.Add(_DtForm_TbHFormAzKarOftadegi)
        Me.Columns.Add(_ID_Mantaghe_TbHFormAzKarOftadegi)
        ' Status is plain text in the table. Any value can be stored here, with no check against
        ' the _StateHokm values InfoTable uses.
        Me.Columns.Add(_Status_TbHFormAzKarOftadegi)
        Me.Columns.Add(_TimeRegister_TbHFormAzKarOftadegi)

        Me.Columns.Add(_Serial_TbHFormAzKarOftadegi)
        Me.Columns.Add(_ID_TbUser_TbHFormAzKarOftadegi)
        Me.Columns.Add(_ID_TbHFormAzKarOftadegi_Transfer)

        ' DtBorn, StatusTaahol, Address, Cmeli, ID_TbPost and NamePost are all untyped String
        ' columns with no default, so each starts as DBNull in a new row.
        Me.Columns.Add(_DtBorn_TbHFormAzKarOftadegi)
        Me.Columns.Add(_StatusTaahol_TbHFormAzKarOftadegi)
        Me.Columns.Add(_Address_TbHFormAzKarOftadegi)
        ' Cmeli is added here beside Address, while every select list reads it right after Code.
        ' Position in this table does not match position in query results.
        Me.Columns.Add(_Cmeli_TbHFormAzKarOftadegi)
        Me.Columns.Add(_ID_TbPost)
        Me.Columns.Add(_NamePost_TbHFormAzKarOftadegi)

        ' SumHokm is typed Long with a default of 0, the same type and starting value as its
        ' InfoTable field, so it copies across without conversion.
        Me.Columns.Add(_SumHokm_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_SumHokm_TbHFormAzKarOftadegi).DefaultValue = 0
        ' TypeMade is added by name only, so it has no default and a new row holds DBNull here.
        ' The Type columns below, by contrast, are given a default of -1.
        Me.Columns.Add(_TypeMade_TbHFormAzKarOftadegi)

        ' These Type columns start at -1 instead of 0. A row whose type was never set can then be
        ' told apart from one set to code 0.
        Me.Columns.Add(_TypeBimari_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_TypeBimari_TbHFormAzKarOftadegi).DefaultValue = -1
        ' Each Type column is followed by its Name text column, which has no default. A new row
        ' therefore pairs the code -1 with a DBNull name.
        Me.Columns.Add(_Name_TypeBimari_TbHFormAzKarOftadegi)
        Me.Columns.Add(_DtBimari_TbHFormAzKarOftadegi)

        ' This column also uses the -1 default. Its InfoTable field starts at 0, the same gap the
        ' InfoTable note describes for TypeBimari.
        Me.Columns.Add(_TypeNazarShoraieOstan_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_TypeNazarShoraieOstan_TbHFormAzKarOftadegi).DefaultValue = -1
        Me.Columns.Add(_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi)

        ' This is the third Type column with a -1 default. Its InfoTable counterpart also starts
        ' at 0.
        Me.Columns.Add(_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi).DefaultValue = -1
        Me.Columns.Add(_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)

        ' These last three columns are Long with a default of 0, matching the 0 their InfoTable
        ' fields start with.
        Me.Columns.Add(_Estehghaghi_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_Estehghaghi_TbHFormAzKarOftadegi).DefaultValue = 0
        Me.Columns.Add(_Estelagi_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_Estelagi_TbHFormAzKarOftadegi).DefaultValue = 0
        Me.Columns.Add(_BedonHoghogh_TbHFormAzKarOftadegi, GetType(Long)) : Me.Columns(_BedonHoghogh_TbHFormAzKarOftadegi).DefaultValue = 0
    End Sub

    ''' <summary>
    ''' Maps a caption name to its stored column code. For example, "Name_TbHFormAzKarOftadegi"
    ''' gives "Col2447".
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        ' Surrounding spaces are dropped before matching, so " ID_TbPrs " still gives "Col2435".
        _Var_Str = _Var_Str.Trim
        ' A Nothing argument never gets here, because the Trim call above throws first. String
        ' cases compare as Option Compare dictates, which is binary unless the project sets Text.
        ' Under binary compare, "name_tbhformazkaroftadegi" matches no case and falls through to
        ' Nothing.
        Select Case _Var_Str
            ' Each case returns at once. No two caption values are equal, so the order of the
            ' cases does not change which code comes back.
            Case _ID_TbHFormAzKarOftadegi : Return _Col_ID_TbHFormAzKarOftadegi
            Case _ID_Log_TbHFormAzKarOftadegi : Return _Col_ID_Log_TbHFormAzKarOftadegi
            Case _DtRegister_TbHFormAzKarOftadegi : Return _Col_DtRegister_TbHFormAzKarOftadegi

            Case _TedadOlad_TbHFormAzKarOftadegi : Return _Col_TedadOlad_TbHFormAzKarOftadegi
            Case _Name_TbHFormAzKarOftadegi : Return _Col_Name_TbHFormAzKarOftadegi
            ' The cases follow the caption groups, not code order. YearKhedmat returns Col2448,
            ' which falls between Name's Col2447 and Family's Col2449.
            Case _YearKhedmat_TbHFormAzKarOftadegi : Return _Col_YearKhedmat_TbHFormAzKarOftadegi
            Case _Family_TbHFormAzKarOftadegi : Return _Col_Family_TbHFormAzKarOftadegi
            Case _Code_TbHFormAzKarOftadegi : Return _Col_Code_TbHFormAzKarOftadegi
            Case _NFather_TbHFormAzKarOftadegi : Return _Col_NFather_TbHFormAzKarOftadegi
            Case _ShSh_TbHFormAzKarOftadegi : Return _Col_ShSh_TbHFormAzKarOftadegi
            Case _DayKhedmat_TbHFormAzKarOftadegi : Return _Col_DayKhedmat_TbHFormAzKarOftadegi
            Case _MonthKhedmat_TbHFormAzKarOftadegi : Return _Col_MonthKhedmat_TbHFormAzKarOftadegi

            Case _DtEjra_TbHFormAzKarOftadegi : Return _Col_DtEjra_TbHFormAzKarOftadegi
            Case _ID_TbPrs : Return _Col_ID_TbPrs
            ' This case matches the underscored text. A caller passing
            ' "SnForm_TbHFormAzKarOftadegi", spelled like the constant's name without its leading
            ' underscore, gets Nothing.
            Case _SnForm_TbHFormAzKarOftadegi : Return _Col_SnForm_TbHFormAzKarOftadegi
            ' This case also matches only the underscored text Dt_Form_TbHFormAzKarOftadegi, which
            ' returns Col2439.
            Case _DtForm_TbHFormAzKarOftadegi : Return _Col_DtForm_TbHFormAzKarOftadegi
            Case _ID_Mantaghe_TbHFormAzKarOftadegi : Return _Col_ID_Mantaghe_TbHFormAzKarOftadegi
            Case _Status_TbHFormAzKarOftadegi : Return _Col_Status_TbHFormAzKarOftadegi
            Case _TimeRegister_TbHFormAzKarOftadegi : Return _Col_TimeRegister_TbHFormAzKarOftadegi
            Case _Serial_TbHFormAzKarOftadegi : Return _Col_Serial_TbHFormAzKarOftadegi
            Case _ID_TbUser_TbHFormAzKarOftadegi : Return _Col_ID_TbUser_TbHFormAzKarOftadegi
            Case _ID_TbHFormAzKarOftadegi_Transfer : Return _Col_ID_TbHFormAzKarOftadegi_Transfer

            Case _DtBorn_TbHFormAzKarOftadegi : Return _Col_DtBorn_TbHFormAzKarOftadegi
            Case _StatusTaahol_TbHFormAzKarOftadegi : Return _Col_StatusTaahol_TbHFormAzKarOftadegi
            Case _Address_TbHFormAzKarOftadegi : Return _Col_Address_TbHFormAzKarOftadegi
            ' Cmeli returns Col2463, a code numbered among the Type fields, even though this case
            ' is grouped with the personal details.
            Case _Cmeli_TbHFormAzKarOftadegi : Return _Col_Cmeli_TbHFormAzKarOftadegi
            Case _ID_TbPost : Return _Col_ID_TbPost
            Case _NamePost_TbHFormAzKarOftadegi : Return _Col_NamePost_TbHFormAzKarOftadegi

            Case _SumHokm_TbHFormAzKarOftadegi : Return _Col_SumHokm_TbHFormAzKarOftadegi
            Case _TypeMade_TbHFormAzKarOftadegi : Return _Col_TypeMade_TbHFormAzKarOftadegi

            ' TypeBimari returns Col2462 and its Name returns Col2464. The code between them,
            ' Col2463, belongs to Cmeli.
            Case _TypeBimari_TbHFormAzKarOftadegi : Return _Col_TypeBimari_TbHFormAzKarOftadegi
            Case _Name_TypeBimari_TbHFormAzKarOftadegi : Return _Col_Name_TypeBimari_TbHFormAzKarOftadegi
            Case _DtBimari_TbHFormAzKarOftadegi : Return _Col_DtBimari_TbHFormAzKarOftadegi

            Case _TypeNazarShoraieOstan_TbHFormAzKarOftadegi : Return _Col_TypeNazarShoraieOstan_TbHFormAzKarOftadegi
            Case _Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi : Return _Col_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi

            Case _TypeNazarMahalKhedmat_TbHFormAzKarOftadegi : Return _Col_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi
            Case _Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi : Return _Col_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi

            Case _Estehghaghi_TbHFormAzKarOftadegi : Return _Col_Estehghaghi_TbHFormAzKarOftadegi
            Case _Estelagi_TbHFormAzKarOftadegi : Return _Col_Estelagi_TbHFormAzKarOftadegi
            Case _BedonHoghogh_TbHFormAzKarOftadegi : Return _Col_BedonHoghogh_TbHFormAzKarOftadegi
        End Select
        ' Any name not listed above, including an empty string after trimming, returns Nothing.
        ' Callers must check before building SQL with the result.
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds a comma-separated column list for a SELECT or INSERT. The last entry of each case has
    ''' no trailing comma, so the result can be placed straight into a statement.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String
        ' An enum value with no case below returns this empty string, not Nothing.
        Dim _Str_Return As String = String.Empty

        ' Only one case runs per call, so the result holds a single list appended onto the empty
        ' start value.
        Select Case _Var_Type_Value_Return_Select
            ' Caption names only, with no table prefix or decryption.
            Case _Type_Value_Return._Select_Header
                ' The list opens with ID, Transfer, Log, DtRegister and Status. Every other list
                ' in this method opens with the same five fields in that order.
                _Str_Return &= "ID_TbHFormAzKarOftadegi,"
                _Str_Return &= "ID_TbHFormAzKarOftadegi_Transfer,"
                _Str_Return &= "ID_Log_TbHFormAzKarOftadegi,"
                _Str_Return &= "DtRegister_TbHFormAzKarOftadegi,"
                _Str_Return &= "Status_TbHFormAzKarOftadegi,"

                ' Day comes straight after Year here, and Month comes later after ShSh. The
                ' uncaptioned source list uses the same order, but the captioned and
                ' source-decrypt lists place Day after Month.
                _Str_Return &= "TedadOlad_TbHFormAzKarOftadegi,"
                _Str_Return &= "Name_TbHFormAzKarOftadegi,"
                _Str_Return &= "Family_TbHFormAzKarOftadegi,"
                _Str_Return &= "YearKhedmat_TbHFormAzKarOftadegi,"
                _Str_Return &= "DayKhedmat_TbHFormAzKarOftadegi,"
                _Str_Return &= "Code_TbHFormAzKarOftadegi,"
                ' Cmeli is read right after Code here, although its column is added much later in
                ' the DataTable and its code is Col2463.
                _Str_Return &= "Cmeli_TbHFormAzKarOftadegi,"
                _Str_Return &= "NFather_TbHFormAzKarOftadegi,"
                _Str_Return &= "ShSh_TbHFormAzKarOftadegi,"
                _Str_Return &= "MonthKhedmat_TbHFormAzKarOftadegi,"

                _Str_Return &= "DtEjra_TbHFormAzKarOftadegi,"
                ' This entry is written as literal text rather than through the constant. The
                ' literal matches the constant's underscored value, so the result name still
                ' agrees with the DataTable column.
                _Str_Return &= "Sn_Form_TbHFormAzKarOftadegi,"
                _Str_Return &= "Dt_Form_TbHFormAzKarOftadegi,"
                _Str_Return &= "ID_Mantaghe_TbHFormAzKarOftadegi,"
                _Str_Return &= "TimeRegister_TbHFormAzKarOftadegi,"

                _Str_Return &= "Serial_TbHFormAzKarOftadegi,"
                _Str_Return &= "ID_TbUser_TbHFormAzKarOftadegi,"
                ' ID_TbPrs comes after the user ID here, near the end of the ID fields, though its
                ' code Col2435 is the third lowest.
                _Str_Return &= "ID_TbPrs,"
                _Str_Return &= "DtBorn_TbHFormAzKarOftadegi,"
                _Str_Return &= "StatusTaahol_TbHFormAzKarOftadegi,"
                _Str_Return &= "Address_TbHFormAzKarOftadegi,"
                _Str_Return &= "ID_TbPost,"

                _Str_Return &= "NamePost_TbHFormAzKarOftadegi,"
                _Str_Return &= "SumHokm_TbHFormAzKarOftadegi,"
                _Str_Return &= "TypeMade_TbHFormAzKarOftadegi,"

                _Str_Return &= "TypeBimari_TbHFormAzKarOftadegi,"
                _Str_Return &= "Name_TypeBimari_TbHFormAzKarOftadegi,"
                _Str_Return &= "DtBimari_TbHFormAzKarOftadegi,"

                _Str_Return &= "TypeNazarShoraieOstan_TbHFormAzKarOftadegi,"
                _Str_Return &= "Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi,"

                _Str_Return &= "TypeNazarMahalKhedmat_TbHFormAzKarOftadegi,"
                _Str_Return &= "Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi,"

                _Str_Return &= "Estehghaghi_TbHFormAzKarOftadegi,"
                _Str_Return &= "Estelagi_TbHFormAzKarOftadegi,"
                ' The final entry has no comma. The constant holds the same text as the literals
                ' above it.
                _Str_Return &= _BedonHoghogh_TbHFormAzKarOftadegi

            ' Addresses columns by caption name under the Tb122 prefix. It only works where the
            ' Tb122 in the query exposes caption-named columns. For the stored table with ColNNNN
            ' columns, use _Select_Source_By_DecryptByPassPhrase.
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' The key is read directly, like the first line of the source-based decrypt list.
                ' Only the columns after it go through _GetString_DecryptByPassPhrase.
                _Str_Return &= "Tb122.ID_TbHFormAzKarOftadegi as ID_TbHFormAzKarOftadegi,"
                ' Each call gets the field as SQL text with the Tb122 prefix, then the caption
                ' constant, then the same fixed trailing arguments. The separating comma is
                ' appended after the call's result.
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.ID_TbHFormAzKarOftadegi_Transfer", _ID_TbHFormAzKarOftadegi_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.ID_Log_TbHFormAzKarOftadegi", _ID_Log_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.DtRegister_TbHFormAzKarOftadegi", _DtRegister_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Status_TbHFormAzKarOftadegi", _Status_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.TedadOlad_TbHFormAzKarOftadegi", _TedadOlad_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' On every line the first two arguments name the same field, for example
                ' Tb122.Name_TbHFormAzKarOftadegi with _Name_TbHFormAzKarOftadegi. Keep each pair
                ' together when adding or moving a line.
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Name_TbHFormAzKarOftadegi", _Name_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Family_TbHFormAzKarOftadegi", _Family_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.YearKhedmat_TbHFormAzKarOftadegi", _YearKhedmat_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' This list keeps the header order, with Day right after Year and Month after
                ' ShSh. It differs from the source-based decrypt list, where Month comes before
                ' Day.
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.DayKhedmat_TbHFormAzKarOftadegi", _DayKhedmat_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Code_TbHFormAzKarOftadegi", _Code_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Cmeli_TbHFormAzKarOftadegi", _Cmeli_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.NFather_TbHFormAzKarOftadegi", _NFather_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.ShSh_TbHFormAzKarOftadegi", _ShSh_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.MonthKhedmat_TbHFormAzKarOftadegi", _MonthKhedmat_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.DtEjra_TbHFormAzKarOftadegi", _DtEjra_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' The SQL text here spells Sn_Form_ with the underscore, matching the value of the
                ' caption constant passed beside it.
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Sn_Form_TbHFormAzKarOftadegi", _SnForm_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Dt_Form_TbHFormAzKarOftadegi", _DtForm_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.ID_Mantaghe_TbHFormAzKarOftadegi", _ID_Mantaghe_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.TimeRegister_TbHFormAzKarOftadegi", _TimeRegister_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Serial_TbHFormAzKarOftadegi", _Serial_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.ID_TbUser_TbHFormAzKarOftadegi", _ID_TbUser_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' ID_TbPrs, like every field after the key, goes through the decryption helper
                ' here.
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.ID_TbPrs", _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.DtBorn_TbHFormAzKarOftadegi", _DtBorn_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.StatusTaahol_TbHFormAzKarOftadegi", _StatusTaahol_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Address_TbHFormAzKarOftadegi", _Address_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.ID_TbPost", _ID_TbPost, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.NamePost_TbHFormAzKarOftadegi", _NamePost_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.SumHokm_TbHFormAzKarOftadegi", _SumHokm_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.TypeMade_TbHFormAzKarOftadegi", _TypeMade_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.TypeBimari_TbHFormAzKarOftadegi", _TypeBimari_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Name_TypeBimari_TbHFormAzKarOftadegi", _Name_TypeBimari_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.DtBimari_TbHFormAzKarOftadegi", _DtBimari_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.TypeNazarShoraieOstan_TbHFormAzKarOftadegi", _TypeNazarShoraieOstan_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi", _Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", _TypeNazarMahalKhedmat_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", _Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Estehghaghi_TbHFormAzKarOftadegi", _Estehghaghi_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Estelagi_TbHFormAzKarOftadegi", _Estelagi_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' As the last entry, this call has no comma after it, so the list can be placed
                ' straight before a FROM clause.
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.BedonHoghogh_TbHFormAzKarOftadegi", _BedonHoghogh_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False)

            ' Raw stored codes with no aliases. Result columns come back named ColNNNN and do not
            ' match the DataTable columns without a mapping.
            Case _Type_Value_Return._Select_Source_Without_Caption
                ' No aliases are given, so position is the only link to the captions. This list
                ' follows the header list entry for entry: Col2445 second is Transfer, Col2434
                ' third is Log.
                _Str_Return &= "Tb122.Col2433,"
                _Str_Return &= "Tb122.Col2445,"
                _Str_Return &= "Tb122.Col2434,"
                _Str_Return &= "Tb122.Col2436,"
                _Str_Return &= "Tb122.Col2441,"

                _Str_Return &= "Tb122.Col2446,"
                _Str_Return &= "Tb122.Col2447,"
                _Str_Return &= "Tb122.Col2449,"
                ' Col2448 (Year) is followed by Col2453 (Day), so the tenth entry lines up with
                ' the tenth header name, DayKhedmat.
                _Str_Return &= "Tb122.Col2448,"
                _Str_Return &= "Tb122.Col2453,"
                _Str_Return &= "Tb122.Col2450,"
                ' Col2463 is Cmeli, placed right after Col2450 (Code) to keep the header list's
                ' order.
                _Str_Return &= "Tb122.Col2463,"
                _Str_Return &= "Tb122.Col2451,"
                _Str_Return &= "Tb122.Col2452,"
                _Str_Return &= "Tb122.Col2454,"

                _Str_Return &= "Tb122.Col2437,"
                _Str_Return &= "Tb122.Col2438,"
                _Str_Return &= "Tb122.Col2439,"
                _Str_Return &= "Tb122.Col2440,"
                _Str_Return &= "Tb122.Col2442,"
                _Str_Return &= "Tb122.Col2443,"
                _Str_Return &= "Tb122.Col2444,"
                ' Col2435 is ID_TbPrs, which comes late here to match its place in the header
                ' list.
                _Str_Return &= "Tb122.Col2435,"
                _Str_Return &= "Tb122.Col2455,"
                _Str_Return &= "Tb122.Col2456,"
                _Str_Return &= "Tb122.Col2457,"
                _Str_Return &= "Tb122.Col2458,"
                _Str_Return &= "Tb122.Col2459,"
                _Str_Return &= "Tb122.Col2460,"
                _Str_Return &= "Tb122.Col2461,"
                ' Col2462 is followed by Col2464. Col2463 has already appeared earlier in this
                ' list as Cmeli.
                _Str_Return &= "Tb122.Col2462,"
                _Str_Return &= "Tb122.Col2464,"
                _Str_Return &= "Tb122.Col2465,"
                _Str_Return &= "Tb122.Col2466,"
                _Str_Return &= "Tb122.Col2467,"
                _Str_Return &= "Tb122.Col2468,"
                _Str_Return &= "Tb122.Col2469,"
                _Str_Return &= "Tb122.Col2470,"
                _Str_Return &= "Tb122.Col2471,"
                ' As the last code, Col2472 (BedonHoghogh) has no trailing comma.
                _Str_Return &= "Tb122.Col2472"

            ' Same stored columns, each aliased to its caption so the results match the DataTable
            ' column names.
            Case _Type_Value_Return._Select_Source_By_Caption
                ' Each entry has the form "Tb122.<code> as <caption>". For example, Tb122.Col2447
                ' as Name_TbHFormAzKarOftadegi names the same field that _AddColumns maps from
                ' Name_TbHFormAzKarOftadegi.
                _Str_Return &= "Tb122.Col2433 as ID_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2445 as ID_TbHFormAzKarOftadegi_Transfer,"
                _Str_Return &= "Tb122.Col2434 as ID_Log_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2436 as DtRegister_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2441 as Status_TbHFormAzKarOftadegi,"

                _Str_Return &= "Tb122.Col2446 as TedadOlad_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2447 as Name_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2449 as Family_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2448 as YearKhedmat_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2450 as Code_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2463 as Cmeli_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2451 as NFather_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2452 as ShSh_TbHFormAzKarOftadegi,"
                ' Month (Col2454) is listed before Day (Col2453) in this list, the reverse of the
                ' header and uncaptioned lists. Reading results by alias is unaffected, but
                ' reading by ordinal gives Month and Day in swapped places.
                _Str_Return &= "Tb122.Col2454 as MonthKhedmat_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2453 as DayKhedmat_TbHFormAzKarOftadegi,"

                _Str_Return &= "Tb122.Col2437 as DtEjra_TbHFormAzKarOftadegi,"
                ' Col2438 is given the underscored alias Sn_Form_, which is the DataTable column
                ' name for this field.
                _Str_Return &= "Tb122.Col2438 as Sn_Form_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2439 as Dt_Form_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2440 as ID_Mantaghe_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2442 as TimeRegister_TbHFormAzKarOftadegi,"

                _Str_Return &= "Tb122.Col2443 as Serial_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2444 as ID_TbUser_TbHFormAzKarOftadegi,"
                ' Col2435 is aliased to the bare ID_TbPrs caption, which has no suffix.
                _Str_Return &= "Tb122.Col2435 as ID_TbPrs,"
                _Str_Return &= "Tb122.Col2455 as DtBorn_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2456 as StatusTaahol_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2457 as Address_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2458 as ID_TbPost,"

                _Str_Return &= "Tb122.Col2459 as NamePost_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2460 as SumHokm_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2461 as TypeMade_TbHFormAzKarOftadegi,"

                _Str_Return &= "Tb122.Col2462 as TypeBimari_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2464 as Name_TypeBimari_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2465 as DtBimari_TbHFormAzKarOftadegi,"

                _Str_Return &= "Tb122.Col2466 as TypeNazarShoraieOstan_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2467 as Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi,"

                _Str_Return &= "Tb122.Col2468 as TypeNazarMahalKhedmat_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2469 as Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi,"

                _Str_Return &= "Tb122.Col2470 as Estehghaghi_TbHFormAzKarOftadegi,"
                _Str_Return &= "Tb122.Col2471 as Estelagi_TbHFormAzKarOftadegi,"
                ' As the last alias, this entry has no trailing comma.
                _Str_Return &= "Tb122.Col2472 as BedonHoghogh_TbHFormAzKarOftadegi"

            ' Addresses the stored ColNNNN columns directly and passes the caption constant with
            ' each one. The decrypted values then come back under the same names the DataTable
            ' columns use.
            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' The record ID is selected as stored, not through the decryption helper, while
                ' every other column is. The same holds at the top of the header-based decrypt
                ' list, so the key comes back as-is in both decrypt variants.
                _Str_Return &= "Tb122.Col2433 as ID_TbHFormAzKarOftadegi,"
                ' From here on, each stored code goes through the helper with its caption
                ' constant. For example, Tb122.Col2445 is passed with
                ' _ID_TbHFormAzKarOftadegi_Transfer.
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2445", _ID_TbHFormAzKarOftadegi_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2434", _ID_Log_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2436", _DtRegister_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2441", _Status_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2446", _TedadOlad_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2447", _Name_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2449", _Family_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2448", _YearKhedmat_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2450", _Code_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2463", _Cmeli_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2451", _NFather_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2452", _ShSh_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' Month (Col2454) comes before Day (Col2453) here, following the captioned source
                ' list rather than the header-based decrypt list.
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2454", _MonthKhedmat_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2453", _DayKhedmat_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2437", _DtEjra_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2438", _SnForm_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2439", _DtForm_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2440", _ID_Mantaghe_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2442", _TimeRegister_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2443", _Serial_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2444", _ID_TbUser_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' Col2435 is passed with the bare _ID_TbPrs caption. Keep this pairing if the code
                ' is ever changed.
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2435", _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2455", _DtBorn_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2456", _StatusTaahol_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2457", _Address_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2458", _ID_TbPost, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2459", _NamePost_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2460", _SumHokm_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2461", _TypeMade_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2462", _TypeBimari_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2464", _Name_TypeBimari_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2465", _DtBimari_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2466", _TypeNazarShoraieOstan_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2467", _Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2468", _TypeNazarMahalKhedmat_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2469", _Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","

                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2470", _Estehghaghi_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2471", _Estelagi_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' As the last call, this one has no comma appended after it.
                _Str_Return &= _GetString_DecryptByPassPhrase("Tb122.Col2472", _BedonHoghogh_TbHFormAzKarOftadegi, _TypeItem._Select_Hedear, False, "", False)

            ' The list returned here keeps the names and order of _Select_Header, with Day after
            ' Year and Month after ShSh. Values for an INSERT built on it must follow that order,
            ' not the DataTable's column order.
            Case _Type_Value_Return._Insert_Header
                ' Starts from the plain header list and rewrites any occurrence of the text Tb122
                ' + "." + into "." + _Col. It recurses only with _Select_Header, which does not
                ' recurse, so this cannot loop.
                _Str_Return &= _GetSqlCommand(_Type_Value_Return._Select_Header).Replace("Tb122 + " & ControlChars.Quote & "." & ControlChars.Quote & " + ", ControlChars.Quote & "." & ControlChars.Quote & " + _Col")
        End Select

        ' When no case matched, an empty string comes back. A caller that inserts it into a
        ' statement gets an empty column list, so checking the result first avoids sending broken
        ' SQL.
        Return _Str_Return
    End Function

    ''' <summary>
    ''' Holds one record's values as plain fields, plus _Update_ flags that mark which fields have
    ''' changed.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' Numeric fields start at 0 and text fields at String.Empty, so an unfilled record holds
        ''' no Nothing values for these.
        ''' </summary>
        Public _ID_TbHFormAzKarOftadegi As Long = 0
        ''' <summary>
        ''' Long fields such as this one receive DataTable text only through a numeric conversion.
        ''' </summary>
        Public _ID_Log_TbHFormAzKarOftadegi As Long = 0
        Public _DtRegister_TbHFormAzKarOftadegi As String = String.Empty
        ''' <summary>
        ''' Status starts at _StateHokm._None until set.
        ''' </summary>
        Public _Status_TbHFormAzKarOftadegi As _StateHokm = _StateHokm._None
        ''' <summary>
        ''' Text fields start as String.Empty, whereas the matching DataTable column starts as
        ''' DBNull. An empty field and a missing table value are therefore not stored the same way.
        ''' </summary>
        Public _DtEjra_TbHFormAzKarOftadegi As String = String.Empty
        ''' <summary>
        ''' Assigning the number 0 to a String field stores the text "0". An unfilled record holds
        ''' "0" here, not String.Empty, so a test for an empty string will not treat it as unset.
        ''' </summary>
        Public _ID_TbPrs As String = 0
        Public _SnForm_TbHFormAzKarOftadegi As String = String.Empty
        Public _DtForm_TbHFormAzKarOftadegi As String = String.Empty
        ''' <summary>
        ''' Region, user, transfer and serial IDs are Long here but text in the DataTable.
        ''' </summary>
        Public _ID_Mantaghe_TbHFormAzKarOftadegi As Long = 0
        Public _TimeRegister_TbHFormAzKarOftadegi As String = String.Empty
        Public _Serial_TbHFormAzKarOftadegi As Long = 0
        Public _ID_TbUser_TbHFormAzKarOftadegi As Long = 0
        Public _ID_TbHFormAzKarOftadegi_Transfer As Long = 0

        ''' <summary>
        ''' TedadOlad and the three Khedmat fields are Long on both sides and start at 0 on both
        ''' sides, so they copy across without conversion.
        ''' </summary>
        Public _TedadOlad_TbHFormAzKarOftadegi As Long = 0
        Public _Name_TbHFormAzKarOftadegi As String = String.Empty
        Public _YearKhedmat_TbHFormAzKarOftadegi As Long = 0
        Public _MonthKhedmat_TbHFormAzKarOftadegi As Long = 0
        Public _DayKhedmat_TbHFormAzKarOftadegi As Long = 0
        Public _Family_TbHFormAzKarOftadegi As String = String.Empty
        Public _Code_TbHFormAzKarOftadegi As String = String.Empty
        Public _NFather_TbHFormAzKarOftadegi As String = String.Empty
        Public _ShSh_TbHFormAzKarOftadegi As String = String.Empty

        Public _DtBorn_TbHFormAzKarOftadegi As String = String.Empty
        ''' <summary>
        ''' StatusTaahol is Integer rather than Long, and its DataTable column is text, so it needs
        ''' converting in both directions.
        ''' </summary>
        Public _StatusTaahol_TbHFormAzKarOftadegi As Integer = 0
        Public _Address_TbHFormAzKarOftadegi As String = String.Empty
        Public _Cmeli_TbHFormAzKarOftadegi As String = String.Empty
        Public _ID_TbPost As Long = 0
        Public _NamePost_TbHFormAzKarOftadegi As String = String.Empty
        ''' <summary>
        ''' SumHokm is a Long starting at 0, which matches its DataTable column exactly.
        ''' </summary>
        Public _SumHokm_TbHFormAzKarOftadegi As Long = 0
        ''' <summary>
        ''' TypeMade is a Long starting at 0 here, while its DataTable column is untyped text that
        ''' starts as DBNull.
        ''' </summary>
        Public _TypeMade_TbHFormAzKarOftadegi As Long = 0

        ''' <summary>
        ''' Starts at 0, while the matching DataTable column defaults to -1. When copying between
        ''' the two, do not assume they share the same "not set" value.
        ''' </summary>
        Public _TypeBimari_TbHFormAzKarOftadegi As Long = 0
        Public _Name_TypeBimari_TbHFormAzKarOftadegi As String = String.Empty
        Public _DtBimari_TbHFormAzKarOftadegi As String = String.Empty

        ''' <summary>
        ''' Like TypeBimari, this field starts at 0 while its DataTable column defaults to -1, so 0
        ''' here does not mean the same as the table's unset value.
        ''' </summary>
        Public _TypeNazarShoraieOstan_TbHFormAzKarOftadegi As Long = 0
        Public _Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi As String = String.Empty

        ''' <summary>
        ''' This is the third Type field that starts at 0 here against a -1 default in the
        ''' DataTable.
        ''' </summary>
        Public _TypeNazarMahalKhedmat_TbHFormAzKarOftadegi As Long = 0
        Public _Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi As String = String.Empty

        ''' <summary>
        ''' These three fields start at 0, the same as their Long DataTable columns.
        ''' </summary>
        Public _Estehghaghi_TbHFormAzKarOftadegi As Long = 0
        Public _Estelagi_TbHFormAzKarOftadegi As Long = 0
        Public _BedonHoghogh_TbHFormAzKarOftadegi As Long = 0


        ''' <summary>
        ''' Starts at _Selection_Log._None.
        ''' </summary>
        Public _Selection As _Selection_Log = _Selection_Log._None


        ''' <summary>
        ''' Every change flag starts at _Updated._No. A flag becomes _Yes only when code outside
        ''' this class sets it.
        ''' </summary>
        Public _Update_TedadOlad_TbHFormAzKarOftadegi As _Updated = _Updated._No
        ''' <summary>
        ''' Not every field has a flag. Address, DtBorn, Cmeli, the ID fields other than the log ID,
        ''' and all four Type code fields have none, so a change to them cannot be marked here.
        ''' </summary>
        Public _Update_Name_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_YearKhedmat_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_Fi_AppliancesHome As _Updated = _Updated._No
        Public _Update_Family_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_Code_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_NFather_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_ShSh_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_DayKhedmat_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_MonthKhedmat_TbHFormAzKarOftadegi As _Updated = _Updated._No
        ''' <summary>
        ''' Serial has a flag here even though it sits with the ID fields, most of which have none.
        ''' </summary>
        Public _Update_Serial_TbHFormAzKarOftadegi As _Updated = _Updated._No

        ''' <summary>
        ''' Status and the log ID are the only fields in the opening ID and status group that carry
        ''' a flag.
        ''' </summary>
        Public _Update_Status_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_ID_Log_TbHFormAzKarOftadegi As _Updated = _Updated._No

        ''' <summary>
        ''' SumHokm has a flag, while TypeMade, declared right after it, does not.
        ''' </summary>
        Public _Update_SumHokm_TbHFormAzKarOftadegi As _Updated = _Updated._No

        ''' <summary>
        ''' The flag covers the Name text and the date, not the TypeBimari code. Changing only the
        ''' code leaves every flag at _Updated._No.
        ''' </summary>
        Public _Update_Name_TypeBimari_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_DtBimari_TbHFormAzKarOftadegi As _Updated = _Updated._No

        ''' <summary>
        ''' As with TypeBimari, these flags cover only the Name texts, not the numeric Type codes
        ''' beside them.
        ''' </summary>
        Public _Update_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi As _Updated = _Updated._No

        ''' <summary>
        ''' Each of the three last numeric fields has its own flag, so each can be marked
        ''' separately.
        ''' </summary>
        Public _Update_Estehghaghi_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_Estelagi_TbHFormAzKarOftadegi As _Updated = _Updated._No
        Public _Update_BedonHoghogh_TbHFormAzKarOftadegi As _Updated = _Updated._No

    End Class

End Class
