''' <summary>
''' Describes one stored table in two ways: as a DataTable whose columns carry readable field names,
''' and as SQL column lists that reach the same data under coded names such as Col2408. The
''' field-name constants name the DataTable columns and also serve as SQL aliases, the _Col_
''' constants hold the coded names, and _ColumnName maps a field name to its coded name.
''' _GetSqlCommand builds insert, copy and select column lists from these constants, and some lists
''' wrap each field in ClsGlobal's decrypt helper; the caller adds the SQL keywords around the list.
''' InfoTable carries one row's values plus change markers, and _Selection is a small enum with
''' _None and one other member.
''' </summary>
Public Class ClsTbItemHokmHazineSafarTransferData
    Inherits System.Data.DataTable

    ''' <summary>
    ''' This one constant is both the DataTable name and the SQL table qualifier used in the select
    ''' lists, so they cannot drift apart.
    ''' </summary>
    Public Const _TablesName As String = "Tb121"

    '=========================

    Public Const _CodePardakht_TbItemHokmHazineSafarTransfer As String = "CodePardakht_TbItemHokmHazineSafarTransfer"
    ''' <summary>
    ''' Each field-name constant is used three ways: as a DataTable column name in _BuildTable, as a
    ''' qualified column in the _Select_Header list, and as the alias in the caption and decrypt
    ''' lists. Renaming one value changes all three uses at once.
    ''' </summary>
    Public Const _SharhePardakht_TbItemHokmHazineSafarTransfer As String = "SharhePardakht_TbItemHokmHazineSafarTransfer"
    Public Const _FiNew_TbItemHokmHazineSafarTransfer As String = "FiNew_TbItemHokmHazineSafarTransfer"
    Public Const _FiOld_TbItemHokmHazineSafarTransfer As String = "FiOld_TbItemHokmHazineSafarTransfer"
    Public Const _ScoreNew_TbItemHokmHazineSafarTransfer As String = "ScoreNew_TbItemHokmHazineSafarTransfer"
    Public Const _ScoreOld_TbItemHokmHazineSafarTransfer As String = "ScoreOld_TbItemHokmHazineSafarTransfer"
    Public Const _ID_TbHHazineSafarTransfer As String = "ID_TbHHazineSafarTransfer"
    Public Const _ID_TbItemHokmHazineSafarTransfer As String = "ID_TbItemHokmHazineSafarTransfer"
    Public Const _ID_TbItemHokmHazineSafarTransfer_Transfer As String = "ID_TbItemHokmHazineSafarTransfer_Transfer"
    Public Const _Sharh_TbItemHokmHazineSafarTransfer As String = "Sharh_TbItemHokmHazineSafarTransfer"
    Public Const _IsGhanon_TbItemHokmHazineSafarTransfer As String = "IsGhanon_TbItemHokmHazineSafarTransfer"
    Public Const _IsOptions_TbItemHokmHazineSafarTransfer As String = "IsOptions_TbItemHokmHazineSafarTransfer"
    Public Const _IsMisarel_TbItemHokmHazineSafarTransfer As String = "IsMisarel_TbItemHokmHazineSafarTransfer"
    ''' <summary>
    ''' The value is spelled "Id_TbUser..." although the constant is "_ID_TbUser...". The DataTable
    ''' column and the alias in the caption list both use this same "Id_" spelling.
    ''' </summary>
    Public Const _ID_TbUser_TbItemHokmHazineSafarTransfer As String = "Id_TbUser_TbItemHokmHazineSafarTransfer"
    ' The same names, as the access class spells them.
    Public Const StrCodePardakht_TbItemHokmHazineSafarTransfer As String = _CodePardakht_TbItemHokmHazineSafarTransfer
    ''' <summary>
    ''' These are Const aliases, so each equals its underscore constant at compile time. Of the
    ''' fourteen field names, thirteen have a Str alias; the payment description (SharhePardakht)
    ''' has none.
    ''' </summary>
    Public Const StrFiNew_TbItemHokmHazineSafarTransfer As String = _FiNew_TbItemHokmHazineSafarTransfer
    Public Const StrFiOld_TbItemHokmHazineSafarTransfer As String = _FiOld_TbItemHokmHazineSafarTransfer
    Public Const StrScoreNew_TbItemHokmHazineSafarTransfer As String = _ScoreNew_TbItemHokmHazineSafarTransfer
    Public Const StrScoreOld_TbItemHokmHazineSafarTransfer As String = _ScoreOld_TbItemHokmHazineSafarTransfer
    Public Const StrID_TbItemHokmHazineSafarTransfer_Transfer As String = _ID_TbItemHokmHazineSafarTransfer_Transfer
    Public Const StrID_TbItemHokmHazineSafarTransfer As String = _ID_TbItemHokmHazineSafarTransfer
    Public Const StrSharh_TbItemHokmHazineSafarTransfer As String = _Sharh_TbItemHokmHazineSafarTransfer
    Public Const StrIsGhanon_TbItemHokmHazineSafarTransfer As String = _IsGhanon_TbItemHokmHazineSafarTransfer
    Public Const StrIsOptions_TbItemHokmHazineSafarTransfer As String = _IsOptions_TbItemHokmHazineSafarTransfer
    Public Const StrIsMisarel_TbItemHokmHazineSafarTransfer As String = _IsMisarel_TbItemHokmHazineSafarTransfer
    Public Const StrID_TbUser_TbItemHokmHazineSafarTransfer As String = _ID_TbUser_TbItemHokmHazineSafarTransfer
    Public Const StrID_TbHHazineSafarTransfer As String = _ID_TbHHazineSafarTransfer

    '=========================

    Public Const _Col_CodePardakht_TbItemHokmHazineSafarTransfer As String = "Col2408"
    ''' <summary>
    ''' The fourteen coded names run from Col2408 to Col2421 with no gaps, in the order they are
    ''' declared. The new rate is Col2410 and the old rate is Col2411.
    ''' </summary>
    Public Const _Col_SharhePardakht_TbItemHokmHazineSafarTransfer As String = "Col2409"
    Public Const _Col_FiNew_TbItemHokmHazineSafarTransfer As String = "Col2410"
    Public Const _Col_FiOld_TbItemHokmHazineSafarTransfer As String = "Col2411"
    Public Const _Col_ID_TbHHazineSafarTransfer As String = "Col2412"
    Public Const _Col_ID_TbItemHokmHazineSafarTransfer As String = "Col2413"
    Public Const _Col_ID_TbItemHokmHazineSafarTransfer_Transfer As String = "Col2414"
    Public Const _Col_Sharh_TbItemHokmHazineSafarTransfer As String = "Col2415"
    Public Const _Col_ScoreNew_TbItemHokmHazineSafarTransfer As String = "Col2416"
    Public Const _Col_ScoreOld_TbItemHokmHazineSafarTransfer As String = "Col2417"
    Public Const _Col_IsGhanon_TbItemHokmHazineSafarTransfer As String = "Col2418"
    Public Const _Col_IsOptions_TbItemHokmHazineSafarTransfer As String = "Col2419"
    Public Const _Col_IsMisarel_TbItemHokmHazineSafarTransfer As String = "Col2420"
    Public Const _Col_ID_TbUser_TbItemHokmHazineSafarTransfer As String = "Col2421"

    '=========================

    Public Sub New()
        ' Because the constructor builds the table, a new instance already has its name and all
        ' fourteen columns. Callers must not call _BuildTable again on that instance.
        MyBase.New()
        ' Building here, right after the base constructor, means no row can be added before the
        ' columns exist.
        Call _BuildTable()
    End Sub
    ''' <summary>
    ''' Public and unguarded. Calling it a second time adds the same column names again, and
    ''' DataTable throws DuplicateNameException.
    ''' </summary>
    Public Sub _BuildTable()

        Me.TableName = _TablesName

        ' Columns are added in FiOld-then-FiNew order, while the SQL lists use FiNew first. Code
        ' that reads by position must not rely on the two orders being the same.
        Me.Columns.Add(_CodePardakht_TbItemHokmHazineSafarTransfer, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_SharhePardakht_TbItemHokmHazineSafarTransfer, System.Type.GetType("System.String"))
        ' An empty default keeps new rows from holding DBNull in the description. The remark
        ' column below gets the same default.
        Me.Columns(_SharhePardakht_TbItemHokmHazineSafarTransfer).DefaultValue = ""
        ' Rates are Int64 and scores are Double, which match InfoTable's Long and Double fields.
        ' The payment code column above is Int32, narrower than InfoTable's Long field, so a code
        ' above 2147483647 cannot be put into this table.
        Me.Columns.Add(_FiOld_TbItemHokmHazineSafarTransfer, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_FiNew_TbItemHokmHazineSafarTransfer, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_ScoreOld_TbItemHokmHazineSafarTransfer, System.Type.GetType("System.Double"))
        Me.Columns.Add(_ScoreNew_TbItemHokmHazineSafarTransfer, System.Type.GetType("System.Double"))
        ' Columns added without a type default to System.String. The header, row and transfer IDs,
        ' the three flags and the user ID are held as text here, though InfoTable types them as
        ' Long or Boolean.
        Me.Columns.Add(_ID_TbHHazineSafarTransfer)
        ' The row ID is a String column here. The caption select returns it under the same name,
        ' so it loads as text.
        Me.Columns.Add(_ID_TbItemHokmHazineSafarTransfer)
        Me.Columns.Add(_ID_TbItemHokmHazineSafarTransfer_Transfer)
        ' The remark is typed as String explicitly, which is the same type the untyped Add calls
        ' produce.
        Me.Columns.Add(_Sharh_TbItemHokmHazineSafarTransfer, System.Type.GetType("System.String"))
        Me.Columns(_Sharh_TbItemHokmHazineSafarTransfer).DefaultValue = ""


        ' These flags are String columns with no default, so a new row holds DBNull in each of
        ' them until one is set. Code reading a flag must parse the text; for example,
        ' CBool("False") gives False.
        Me.Columns.Add(_IsGhanon_TbItemHokmHazineSafarTransfer)
        Me.Columns.Add(_IsOptions_TbItemHokmHazineSafarTransfer)
        Me.Columns.Add(_IsMisarel_TbItemHokmHazineSafarTransfer)
        ' The user ID column takes the "Id_" spelling from its constant, which matches the alias
        ' that the caption select returns.
        Me.Columns.Add(_ID_TbUser_TbItemHokmHazineSafarTransfer)

    End Sub
    '======================================================
    Public Shared Function _ColumnName(ByVal _str As String) As String
        ' Returns the coded column for a field name. For example,
        ' "FiOld_TbItemHokmHazineSafarTransfer" gives "Col2411". Any other text, including Nothing
        ' or an empty string, falls through to Case Else and returns Nothing, so a caller building
        ' SQL from the result must check it first.
        Dim _Col As String

        ' The match is on the whole field-name text, so a name qualified with the table prefix
        ' (for example "Tb121.FiNew_...") matches no case.
        Select Case _str
            Case _CodePardakht_TbItemHokmHazineSafarTransfer
                _Col = _Col_CodePardakht_TbItemHokmHazineSafarTransfer
            Case _SharhePardakht_TbItemHokmHazineSafarTransfer
                _Col = _Col_SharhePardakht_TbItemHokmHazineSafarTransfer
            Case _FiOld_TbItemHokmHazineSafarTransfer
                _Col = _Col_FiOld_TbItemHokmHazineSafarTransfer
            Case _FiNew_TbItemHokmHazineSafarTransfer
                _Col = _Col_FiNew_TbItemHokmHazineSafarTransfer
            Case _ScoreOld_TbItemHokmHazineSafarTransfer
                _Col = _Col_ScoreOld_TbItemHokmHazineSafarTransfer
            Case _ScoreNew_TbItemHokmHazineSafarTransfer
                _Col = _Col_ScoreNew_TbItemHokmHazineSafarTransfer
            ' The header and row IDs are mapped here even though neither one appears in the insert
            ' list of _GetSqlCommand.
            Case _ID_TbHHazineSafarTransfer
                _Col = _Col_ID_TbHHazineSafarTransfer
            Case _ID_TbItemHokmHazineSafarTransfer
                _Col = _Col_ID_TbItemHokmHazineSafarTransfer
            Case _ID_TbItemHokmHazineSafarTransfer_Transfer
                _Col = _Col_ID_TbItemHokmHazineSafarTransfer_Transfer
            Case _Sharh_TbItemHokmHazineSafarTransfer
                _Col = _Col_Sharh_TbItemHokmHazineSafarTransfer
            Case _IsGhanon_TbItemHokmHazineSafarTransfer
                _Col = _Col_IsGhanon_TbItemHokmHazineSafarTransfer
            Case _IsOptions_TbItemHokmHazineSafarTransfer
                _Col = _Col_IsOptions_TbItemHokmHazineSafarTransfer

            Case _IsMisarel_TbItemHokmHazineSafarTransfer
                _Col = _Col_IsMisarel_TbItemHokmHazineSafarTransfer
            ' This case matches the "Id_" spelling held in the constant, which is the same text a
            ' caller gets from either StrID_TbUser or _ID_TbUser.
            Case _ID_TbUser_TbItemHokmHazineSafarTransfer
                _Col = _Col_ID_TbUser_TbItemHokmHazineSafarTransfer

            ' Nothing, not an empty string, signals an unknown name, so concatenating the result
            ' into SQL without a check would silently add no column.
            Case Else
                _Col = Nothing
        End Select

        Return _Col

    End Function

    ''' <summary>
    ''' Returns a bare comma-separated column list with no SELECT or INSERT keyword and no leading
    ''' or trailing comma. An enum value not handled here returns an empty string.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

        ' The text starts empty, and each case only appends to it, so an enum value that no case
        ' handles returns the empty string unchanged.
        Dim _SqlText As String = String.Empty

        ' Each case gives one column-list shape: insert, copy, select by field name, select by
        ' coded name with or without aliases, and a decrypting select for each of the two naming
        ' styles.
        Select Case _Var_Type_Value_Return_Select

            ' Both insert cases return the same text, so a column list and its value list always
            ' line up in the same order. The header ID (Col2412) and the row ID (Col2413) are
            ' never part of an insert.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value

                ' The insert list has twelve columns in this order, and a caller's value list must
                ' follow it. For example, the third value goes to Col2410 (the new rate), and the
                ' fourth goes to Col2411 (the old rate).
                _SqlText += _Col_CodePardakht_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_SharhePardakht_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_FiNew_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_FiOld_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_ScoreNew_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_ScoreOld_TbItemHokmHazineSafarTransfer & ","
                ' The transfer ID is part of an insert, so an inserted row can carry a transfer
                ' link. This is the one column that the copy list below leaves out.
                _SqlText += _Col_ID_TbItemHokmHazineSafarTransfer_Transfer & ","
                _SqlText += _Col_Sharh_TbItemHokmHazineSafarTransfer & ","


                _SqlText += _Col_IsGhanon_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_IsOptions_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_IsMisarel_TbItemHokmHazineSafarTransfer & ","
                ' The last column has no trailing comma. Any column added after it must put a
                ' comma on this line.
                _SqlText += _Col_ID_TbUser_TbItemHokmHazineSafarTransfer

            ' Same as the insert list, but the transfer ID (Col2414) is also left out, so a copied
            ' row carries no header, row or transfer link.
            Case ClsGlobal._Type_Value_Return._Copy

                ' The copy list has eleven columns, in the same order as the insert list minus
                ' Col2414. A matching value list therefore has eleven entries.
                _SqlText += _Col_CodePardakht_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_SharhePardakht_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_FiNew_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_FiOld_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_ScoreNew_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_ScoreOld_TbItemHokmHazineSafarTransfer & ","
                ' In the copy list the remark comes straight after the old score, because the
                ' transfer ID that sits between them in the insert list is left out.
                _SqlText += _Col_Sharh_TbItemHokmHazineSafarTransfer & ","

                _SqlText += _Col_IsGhanon_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_IsOptions_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_IsMisarel_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _Col_ID_TbUser_TbItemHokmHazineSafarTransfer

            ' This list reads columns by their field names, not the coded Col names, and adds no
            ' aliases. It therefore fits only a source whose columns carry those names, and the
            ' result columns keep those names.
            Case ClsGlobal._Type_Value_Return._Select_Header

                ' This literal matches the row ID field constant. Each field is qualified by the
                ' table name, so it resolves against Tb121 even when other tables are joined.
                _SqlText += _TablesName & ".ID_TbItemHokmHazineSafarTransfer,"
                _SqlText += _TablesName & "." & _CodePardakht_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _TablesName & "." & _SharhePardakht_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _TablesName & "." & _FiNew_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _TablesName & "." & _FiOld_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _TablesName & "." & _ScoreNew_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _TablesName & "." & _ScoreOld_TbItemHokmHazineSafarTransfer & ","
                ' The header ID is selected here even though an insert never writes it.
                _SqlText += _TablesName & "." & _ID_TbHHazineSafarTransfer & ","
                _SqlText += _TablesName & "." & _ID_TbItemHokmHazineSafarTransfer_Transfer & ","
                _SqlText += _TablesName & "." & _Sharh_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _TablesName & "." & _IsGhanon_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _TablesName & "." & _IsOptions_TbItemHokmHazineSafarTransfer & ","
                _SqlText += _TablesName & "." & _IsMisarel_TbItemHokmHazineSafarTransfer & ","
                ' This uses the "Id_" spelling of the user column, and it has no trailing comma.
                _SqlText += _TablesName & "." & _ID_TbUser_TbItemHokmHazineSafarTransfer

            ' Each field after the row ID goes through ClsGlobal._GetString_DecryptByPassPhrase.
            ' The row ID is aliased as plain text and never decrypted.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                _SqlText += _TablesName & ".ID_TbItemHokmHazineSafarTransfer as ID_TbItemHokmHazineSafarTransfer,"
                ' Arguments in order: the qualified source column, the alias name, the item kind,
                ' then a flag and a type text. Every field passes False and an empty type, except
                ' the three flags below.
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CodePardakht_TbItemHokmHazineSafarTransfer, _CodePardakht_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SharhePardakht_TbItemHokmHazineSafarTransfer, _SharhePardakht_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _FiNew_TbItemHokmHazineSafarTransfer, _FiNew_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _FiOld_TbItemHokmHazineSafarTransfer, _FiOld_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ScoreNew_TbItemHokmHazineSafarTransfer, _ScoreNew_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ScoreOld_TbItemHokmHazineSafarTransfer, _ScoreOld_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbHHazineSafarTransfer, _ID_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbItemHokmHazineSafarTransfer_Transfer, _ID_TbItemHokmHazineSafarTransfer_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sharh_TbItemHokmHazineSafarTransfer, _Sharh_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                ' IsGhanon passes True with "Long", while IsOptions and IsMisarel pass True with
                ' "Boolean". The source decrypt list further down passes "Long" for all three
                ' flags.
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _IsGhanon_TbItemHokmHazineSafarTransfer, _IsGhanon_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, True, "Long", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _IsOptions_TbItemHokmHazineSafarTransfer, _IsOptions_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _IsMisarel_TbItemHokmHazineSafarTransfer, _IsMisarel_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","
                ' The user column closes the list with no comma and is decrypted like the other
                ' plain fields.
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser_TbItemHokmHazineSafarTransfer, _ID_TbUser_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                ' These coded names are literal text, not the _Col_ constants, so renumbering a
                ' _Col_ constant will not reach this list or the two after it. The order is the
                ' same as in _Select_Header: the row ID first, then payment code, description, new
                ' and old rate, new and old score, header ID, transfer ID, remark, the three flags
                ' and the user.
                _SqlText += _TablesName & ".Col2413,"
                ' Worked example: with the table name Tb121, this list begins
                ' "Tb121.Col2413,Tb121.Col2408," and ends "Tb121.Col2421", with fourteen columns
                ' in total.
                _SqlText += _TablesName & ".Col2408,"
                _SqlText += _TablesName & ".Col2409,"
                _SqlText += _TablesName & ".Col2410,"
                _SqlText += _TablesName & ".Col2411,"
                _SqlText += _TablesName & ".Col2416,"
                _SqlText += _TablesName & ".Col2417,"
                ' The header ID (Col2412) comes after the scores here, so the numeric order of the
                ' codes differs from the order of the list.
                _SqlText += _TablesName & ".Col2412,"
                _SqlText += _TablesName & ".Col2414,"
                _SqlText += _TablesName & ".Col2415,"
                _SqlText += _TablesName & ".Col2418,"
                _SqlText += _TablesName & ".Col2419,"
                _SqlText += _TablesName & ".Col2420,"
                ' With no aliases, the result columns are named Col2413 and so on. They will not
                ' line up by name with the DataTable built by _BuildTable.
                _SqlText += _TablesName & ".Col2421"

            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                ' Each alias equals a field name, so the result columns have the same names as the
                ' columns _BuildTable creates. The user alias also uses the "Id_" spelling, so
                ' rows can be matched to this table by name.
                _SqlText += _TablesName & ".Col2413 as ID_TbItemHokmHazineSafarTransfer,"
                _SqlText += _TablesName & ".Col2408 as CodePardakht_TbItemHokmHazineSafarTransfer,"
                _SqlText += _TablesName & ".Col2409 as SharhePardakht_TbItemHokmHazineSafarTransfer,"
                _SqlText += _TablesName & ".Col2410 as FiNew_TbItemHokmHazineSafarTransfer,"
                _SqlText += _TablesName & ".Col2411 as FiOld_TbItemHokmHazineSafarTransfer,"
                _SqlText += _TablesName & ".Col2416 as ScoreNew_TbItemHokmHazineSafarTransfer,"
                _SqlText += _TablesName & ".Col2417 as ScoreOld_TbItemHokmHazineSafarTransfer,"
                _SqlText += _TablesName & ".Col2412 as ID_TbHHazineSafarTransfer,"
                _SqlText += _TablesName & ".Col2414 as ID_TbItemHokmHazineSafarTransfer_Transfer,"
                _SqlText += _TablesName & ".Col2415 as Sharh_TbItemHokmHazineSafarTransfer,"
                ' A null flag comes back as the text 'False' instead of DBNull, so readers of this
                ' list never see a missing flag.
                _SqlText += "Coalesce(" & _TablesName & ".Col2418,'False')" & " as IsGhanon_TbItemHokmHazineSafarTransfer,"
                ' For example, a null Col2419 comes back as 'False' under the IsOptions alias,
                ' while a value that is present passes through unchanged.
                _SqlText += "Coalesce(" & _TablesName & ".Col2419,'False')" & " as IsOptions_TbItemHokmHazineSafarTransfer,"
                _SqlText += "Coalesce(" & _TablesName & ".Col2420,'False')" & " as IsMisarel_TbItemHokmHazineSafarTransfer,"
                ' The user column has no Coalesce, so a null user ID stays DBNull here.
                _SqlText += _TablesName & ".Col2421" & " as Id_TbUser_TbItemHokmHazineSafarTransfer"

            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                ' Same as the decrypt list above, but it reads the stored coded columns and
                ' aliases each one back to its field name.
                _SqlText += _TablesName & ".Col2413 as ID_TbItemHokmHazineSafarTransfer,"
                ' Here the first argument is the coded column and the second is the field name
                ' used as its alias. For example, Tb121.Col2410 comes back named
                ' FiNew_TbItemHokmHazineSafarTransfer.
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2408", _CodePardakht_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2409", _SharhePardakht_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2410", _FiNew_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2411", _FiOld_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2416", _ScoreNew_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2417", _ScoreOld_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2412", _ID_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2414", _ID_TbItemHokmHazineSafarTransfer_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2415", _Sharh_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' In this list all three flags pass True with "Long", and none of them gets the
                ' Coalesce default used in the caption list.
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2418", _IsGhanon_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, True, "Long", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2419", _IsOptions_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, True, "Long", False) & ","
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2420", _IsMisarel_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, True, "Long", False) & ","
                ' The user column ends the list with no comma and passes the same plain arguments
                ' as the other non-flag fields.
                _SqlText &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2421", _ID_TbUser_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


        End Select

        ' The caller receives only the column list and must add SELECT, FROM, INSERT or VALUES
        ' itself.
        Return _SqlText

    End Function
    '====================================================
    Public Class InfoTable
        ''' <summary>
        ''' Each field starts at 0, an empty string or False, so an unset field looks the same as a
        ''' real zero or False. There is no field for the payment description.
        ''' </summary>
        Public _CodePardakht_TbItemHokmHazineSafarTransfer As Long = 0
        Public _FiNew_TbItemHokmHazineSafarTransfer As Long = 0
        Public _FiOld_TbItemHokmHazineSafarTransfer As Long = 0
        Public _ScoreNew_TbItemHokmHazineSafarTransfer As Double = 0
        Public _ScoreOld_TbItemHokmHazineSafarTransfer As Double = 0
        Public _ID_TbHHazineSafarTransfer As Long = 0
        ''' <summary>
        ''' The row ID is a Long here, while the DataTable holds it as text, so moving a value
        ''' between the two needs a conversion.
        ''' </summary>
        Public _ID_TbItemHokmHazineSafarTransfer As Long = 0
        Public _ID_TbItemHokmHazineSafarTransfer_Transfer As Long = 0
        Public _Sharh_TbItemHokmHazineSafarTransfer As String = String.Empty
        ''' <summary>
        ''' The flags are Boolean here but String in the DataTable. Moving a value from the table
        ''' needs a parse, and a DBNull flag must be handled before the conversion.
        ''' </summary>
        Public _IsGhanon_TbItemHokmHazineSafarTransfer As Boolean = False
        Public _IsOptions_TbItemHokmHazineSafarTransfer As Boolean = False
        Public _IsMisarel_TbItemHokmHazineSafarTransfer As Boolean = False
        ''' <summary>
        ''' The user ID is a Long here, while the DataTable column is text with the "Id_" name.
        ''' </summary>
        Public _ID_TbUser_TbItemHokmHazineSafarTransfer As Long = 0

        ''' <summary>
        ''' Change markers default to _No. Only the remark, scores, rates and flags have a marker;
        ''' the payment code, the IDs and the user ID have none.
        ''' </summary>
        Public _Update_Sharh_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ScoreNew_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ScoreOld_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Each marker is tied to its value field only by the shared name suffix. Nothing in this
        ''' class links the two, so setting a value leaves its marker at _No.
        ''' </summary>
        Public _Update_FiNew_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiOld_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_IsGhanon_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_IsOptions_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' The three flag markers track IsGhanon, IsOptions and IsMisarel in that order, matching
        ''' the order of the flag fields above.
        ''' </summary>
        Public _Update_IsMisarel_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class
    '================================================
    Public Enum _Selection

        ''' <summary>
        ''' _None is 0, which is also the value of a _Selection variable that has not been assigned.
        ''' </summary>
        _None = 0
        ''' <summary>
        ''' The value is written out explicitly, so reordering or adding members does not change
        ''' what 1 means.
        ''' </summary>
        _Item_CodePardakht_TbItemHokmHazineSafarTransfer_MashmolKosor = 1

    End Enum

End Class
