' Lets the user pick one row from one of the tables listed in _BaseTables and close the dialog
' with OK. On Load, _Intialize first builds the grid's columns for _Current_Tables, and _LoadData
' then binds that table's search result to them. Both Select blocks cover the same 30 members, and
' they must agree on the field names. While the user types in the filter row,
' GrdInfo_ApplyingFilter replaces the grid's own filtering with one Or group of Contains
' conditions. The Imports line is what lets that handler write FilterEditType, ConditionOperator
' and LogicalOperator without qualification, while _Intialize spells every GridEX type in full.
Imports Janus.Windows.GridEX

''' <summary>
''' Dialog that lists the rows of the table named by _Current_Tables, filters them as the user types
''' in the filter row, and ends with OK only once a data row is current. Every table shows its code
''' and text columns plus a hidden identifier column keyed _ID, always added last.
''' </summary>
Public Class FrmSelectBaseTable
    ''' <summary>
    ''' Must be set before the form is shown. The Load handler reads it once to choose both the
    ''' columns and the data, so if it is never set the dialog shows the _Post list.
    ''' </summary>
    Public _Current_Tables As _BaseTables = _BaseTables._Post
    ''' <summary>
    ''' Every table's hidden identifier column is given this key. The chosen row's identifier is
    ''' therefore found under the same key whichever table is on screen. It is Public so outside
    ''' code can use the same key.
    ''' </summary>
    Public Const _ID As String = "ID"

    ''' <summary>
    ''' Adds the columns for the current table to GrdInfo.RootTable. Columns are appended and never
    ''' cleared, so call this once per form instance and before _LoadData. A _Current_Tables value
    ''' with no case here adds no columns at all.
    ''' </summary>
    Public Sub _Intialize()

        ' Each case pairs with the case of the same value in _LoadData. The field names passed
        ' here must be fields of the list that case binds, or the columns have no values to show.
        Select Case _Current_Tables
            ' _XCity opens the 30 cases that define the grid's columns. Every case except _XPost
            ' adds code, text and identifier, in that order. _XPost puts one more visible column
            ' before the identifier. GrdInfo_ApplyingFilter later walks the columns in this same
            ' order, so the first filled filter cell, counted from the left in this order, is the
            ' one that enters the group first.
            Case _BaseTables._XCity
                ' The first argument is the field the column shows, and the caption comes from the
                ' table's data class under the same name. Contains lets partial text match, for
                ' example "12" finds "3124". The Combo edit type sends this cell through
                ' _FixFarsi_Hokm in GrdInfo_ApplyingFilter rather than _FixFarsi.
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXCity", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                ' The caption is looked up with the same string that was passed to the constructor
                ' above. A field name that is renamed or misspelt therefore has to be corrected in
                ' both strings of each pair.
                col.Caption = ClsTbXCityData._GetStringName("Code_TbXCity")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' Field names are spelled exactly as each data class spells them, and the spelling
                ' varies between tables (Text_, TeXt_, Name_, Hokm_Desc_, Job_Desc_). Copy a new
                ' table's names from its own data class rather than from a neighbouring case.
                col = New Janus.Windows.GridEX.GridEXColumn("TeXt_TbXCity", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                ' col now refers to a new object, and the column added above keeps its settings
                ' untouched. Reusing the old object instead would change the column already in the
                ' collection, because col holds a reference to it.
                col.Caption = ClsTbXCityData._GetStringName("TeXt_TbXCity")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' The constructor names the bound field, and Key is then replaced with _ID so the
                ' identifier can be read under one key for every table. Visible False only hides
                ' the column; its value still belongs to each row.
                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXCity", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXCityData._GetStringName("ID_TbXCity")
                ' Key is changed before Add, so the column is already known under _ID when it
                ' enters the collection. Each case sets this key on exactly one column, and that
                ' column is always the last one the case adds.
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' col is declared again in every case because each Case body is its own block scope in
            ' Visual Basic. Within a case, the one variable is reused for all three columns, and
            ' each New replaces the reference only after the previous column has been added.
            Case _BaseTables._XDec
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXDec", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXDecData._GetStringName("Code_TbXDec")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' _XDec spells its text field Text_ with a lower-case x, unlike the TeXt_ of
                ' _XCity just above. Copying the _XCity names into this case would leave the text
                ' column with nothing to show.
                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXDec", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXDecData._GetStringName("Text_TbXDec")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXDec", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXDecData._GetStringName("ID_TbXDec")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XDEGREE
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXDEGREE", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXDEGREEData._GetStringName("Code_TbXDEGREE")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' TeXt_ with a capital X appears in six cases: _XCity, _XDEGREE, _XHokm,
                ' _XIncScreen, _XWorkState and _XDastgah. The other cases use Text_, except the
                ' tables that use Hokm_Desc_, Job_Desc_ or Name_.
                col = New Janus.Windows.GridEX.GridEXColumn("TeXt_TbXDEGREE", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXDEGREEData._GetStringName("TeXt_TbXDEGREE")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXDEGREE", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXDEGREEData._GetStringName("ID_TbXDEGREE")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' Most of the remaining cases repeat this layout and change only the table suffix, the
            ' data class and the spelling of the text field. The cases that depart from it carry
            ' their own comment above the Case line.
            Case _BaseTables._XEduField
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXEduField", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXEduFieldData._GetStringName("Code_TbXEduField")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXEduField", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXEduFieldData._GetStringName("Text_TbXEduField")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXEduField", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXEduFieldData._GetStringName("ID_TbXEduField")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XHokm
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXHokm", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXHokmData._GetStringName("Code_TbXHokm")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' _XHokm keeps the TeXt_ and Code_ names. The very next case, _XHokmType, has its
                ' own data class and does not share this case's field names.
                col = New Janus.Windows.GridEX.GridEXColumn("TeXt_TbXHokm", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXHokmData._GetStringName("TeXt_TbXHokm")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXHokm", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXHokmData._GetStringName("ID_TbXHokm")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' This table uses Hokm_Code_ and Hokm_Desc_ fields in place of the usual code and text
            ' names. The column layout is the same as in the other cases.
            Case _BaseTables._XHokmType
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Hokm_Code_TbXHokmType", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXHokmTypeData._GetStringName("Hokm_Code_TbXHokmType")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Hokm_Desc_TbXHokmType", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXHokmTypeData._GetStringName("Hokm_Desc_TbXHokmType")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' The identifier keeps the usual ID_ prefix here. Only the code and text fields of
                ' this table break the naming pattern, so the hidden _ID column works exactly as
                ' in the other cases.
                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXHokmType", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXHokmTypeData._GetStringName("ID_TbXHokmType")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' _XInc and _XIncScreen are separate members, each with its own data class here and
            ' its own access class in _LoadData. Their field names differ in the suffix and also
            ' in the text spelling: Text_ here and TeXt_ in the next case.
            Case _BaseTables._XInc
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXInc", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIncData._GetStringName("Code_TbXInc")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXInc", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIncData._GetStringName("Text_TbXInc")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXInc", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIncData._GetStringName("ID_TbXInc")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XIncScreen
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXIncScreen", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIncScreenData._GetStringName("Code_TbXIncScreen")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' _XIncScreen uses TeXt_, unlike _XInc just above, even though the two table names
                ' share a prefix.
                col = New Janus.Windows.GridEX.GridEXColumn("TeXt_TbXIncScreen", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIncScreenData._GetStringName("TeXt_TbXIncScreen")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXIncScreen", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIncScreenData._GetStringName("ID_TbXIncScreen")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XIsar
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXIsar", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIsarData._GetStringName("Code_TbXIsar")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXIsar", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIsarData._GetStringName("Text_TbXIsar")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXIsar", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIsarData._GetStringName("ID_TbXIsar")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' _XIsarRel is a separate member from _XIsar, with captions from ClsTbXIsarRelData.
            ' Both cases use the Text_ spelling.
            Case _BaseTables._XIsarRel
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXIsarRel", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIsarRelData._GetStringName("Code_TbXIsarRel")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXIsarRel", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIsarRelData._GetStringName("Text_TbXIsarRel")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXIsarRel", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXIsarRelData._GetStringName("ID_TbXIsarRel")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' This table uses Job_Code_ and Job_Desc_ fields in place of the usual code and text
            ' names.
            Case _BaseTables._XJOBHAMS
                ' The code column is bound to Job_Code_, not Code_. Because the filter reads its
                ' cells by column, typing under this column still filters on Job_Code_ values with
                ' no other change needed.
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Job_Code_TbXJOBHAMS", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXJOBHAMSData._GetStringName("Job_Code_TbXJOBHAMS")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Job_Desc_TbXJOBHAMS", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXJOBHAMSData._GetStringName("Job_Desc_TbXJOBHAMS")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' As in _XHokmType, only the code and text names differ. The identifier still
                ' follows the ID_ pattern and ends up under _ID.
                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXJOBHAMS", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXJOBHAMSData._GetStringName("ID_TbXJOBHAMS")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XLaw
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXLaw", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXLawData._GetStringName("Code_TbXLaw")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXLaw", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXLawData._GetStringName("Text_TbXLaw")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXLaw", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXLawData._GetStringName("ID_TbXLaw")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XMadrak
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXMadrak", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMadrakData._GetStringName("Code_TbXMadrak")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXMadrak", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMadrakData._GetStringName("Text_TbXMadrak")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXMadrak", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMadrakData._GetStringName("ID_TbXMadrak")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' _XMadrakExtra takes its captions from its own ClsTbXMadrakExtraData and not from the
            ' _XMadrak class above. Its fields differ from the _XMadrak fields only in the suffix.
            Case _BaseTables._XMadrakExtra
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXMadrakExtra", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMadrakExtraData._GetStringName("Code_TbXMadrakExtra")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXMadrakExtra", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMadrakExtraData._GetStringName("Text_TbXMadrakExtra")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXMadrakExtra", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMadrakExtraData._GetStringName("ID_TbXMadrakExtra")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XMartial
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXMartial", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMartialData._GetStringName("Code_TbXMartial")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXMartial", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMartialData._GetStringName("Text_TbXMartial")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXMartial", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMartialData._GetStringName("ID_TbXMartial")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XMilitary
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXMilitary", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMilitaryData._GetStringName("Code_TbXMilitary")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXMilitary", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMilitaryData._GetStringName("Text_TbXMilitary")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXMilitary", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXMilitaryData._GetStringName("ID_TbXMilitary")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' This is the only case with a third visible column, so the identifier column comes
            ' fourth here.
            Case _BaseTables._XPost
                ' _XPost builds four columns. The first two follow the usual pattern, the third
                ' shows a field carried by the view rows bound in _LoadData, and the identifier
                ' comes last.
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXPost", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXPostData._GetStringName("Code_TbXPost")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXPost", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXPostData._GetStringName("Text_TbXPost")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' This field is named after the rasteh table, while its caption comes from the
                ' post data class under Rasteh_TbXPost. It has values only because the _XPost case
                ' in _LoadData binds a view result that carries this field.
                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXRasteh", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                ' The caption key Rasteh_TbXPost and the field name Text_TbXRasteh are two
                ' different strings. Renaming one does not rename the other.
                col.Caption = ClsTbXPostData._GetStringName("Rasteh_TbXPost")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' The identifier sits fourth here, but code that reads it goes through the _ID key
                ' and not through a column position, so the extra column does not shift where the
                ' identifier is found.
                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXPost", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXPostData._GetStringName("ID_TbXPost")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' _XProv2 is listed before _XProv both here and in _LoadData. Select Case runs the
            ' first case whose value matches, so this order matters only if two _BaseTables
            ' members share a value.
            Case _BaseTables._XProv2
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXProv2", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXProv2Data._GetStringName("Code_TbXProv2")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXProv2", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXProv2Data._GetStringName("Text_TbXProv2")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXProv2", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXProv2Data._GetStringName("ID_TbXProv2")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XProv
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXProv", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXProvData._GetStringName("Code_TbXProv")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXProv", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXProvData._GetStringName("Text_TbXProv")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXProv", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXProvData._GetStringName("ID_TbXProv")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' The lower-case x in _xRasteh makes no difference to the compiler, because Visual
            ' Basic identifiers are case-insensitive. _LoadData writes it the same way.
            Case _BaseTables._xRasteh
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXRasteh", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXRastehData._GetStringName("Code_TbXRasteh")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' Text_TbXRasteh is bound here and also in the _XPost case. Here it takes its
                ' caption from ClsTbXRastehData, while there the caption comes from the post data
                ' class, so the same field can be headed differently in the two dialogs.
                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXRasteh", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXRastehData._GetStringName("Text_TbXRasteh")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXRasteh", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXRastehData._GetStringName("ID_TbXRasteh")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XRESHJOB
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXRESHJOB", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXRESHJOBData._GetStringName("Code_TbXRESHJOB")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXRESHJOB", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXRESHJOBData._GetStringName("Text_TbXRESHJOB")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXRESHJOB", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXRESHJOBData._GetStringName("ID_TbXRESHJOB")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XRotbeh
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXRotbeh", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXRotbehData._GetStringName("Code_TbXRotbeh")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXRotbeh", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXRotbehData._GetStringName("Text_TbXRotbeh")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXRotbeh", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXRotbehData._GetStringName("ID_TbXRotbeh")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' Like every visible column, both of these match by Contains. Typing a single
            ' character under the code column, for example "1", keeps every row whose code has a 1
            ' anywhere, so "1", "21" and "310" all stay.
            Case _BaseTables._XSex
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXSex", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXSexData._GetStringName("Code_TbXSex")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXSex", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXSexData._GetStringName("Text_TbXSex")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXSex", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXSexData._GetStringName("ID_TbXSex")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XSort
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXSort", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXSortData._GetStringName("Code_TbXSort")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXSort", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXSortData._GetStringName("Text_TbXSort")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXSort", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXSortData._GetStringName("ID_TbXSort")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XState
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXState", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXStateData._GetStringName("Code_TbXState")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXState", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXStateData._GetStringName("Text_TbXState")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXState", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXStateData._GetStringName("ID_TbXState")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XUNITS
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXUNITS", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXUNITSData._GetStringName("Code_TbXUNITS")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("Text_TbXUNITS", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXUNITSData._GetStringName("Text_TbXUNITS")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXUNITS", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXUNITSData._GetStringName("ID_TbXUNITS")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XWorkState
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXWorkState", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXWorkStateData._GetStringName("Code_TbXWorkState")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' _XWorkState uses the TeXt_ spelling with a capital X, like _XCity.
                col = New Janus.Windows.GridEX.GridEXColumn("TeXt_TbXWorkState", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXWorkStateData._GetStringName("TeXt_TbXWorkState")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXWorkState", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXWorkStateData._GetStringName("ID_TbXWorkState")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            Case _BaseTables._XDastgah
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbXDastgah", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXDastgahData._GetStringName("Code_TbXDastgah")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' _XDastgah is the last of the six TeXt_ cases. Its code and identifier fields
                ' keep the usual Code_ and ID_ prefixes.
                col = New Janus.Windows.GridEX.GridEXColumn("TeXt_TbXDastgah", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXDastgahData._GetStringName("TeXt_TbXDastgah")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbXDastgah", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbXDastgahData._GetStringName("ID_TbXDastgah")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' _Post is the default value of _Current_Tables. Its classes are ClsTbPost..., not
            ' ClsTbXPost..., and its text field is Name_TbPost.
            Case _BaseTables._Post
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbPost", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbPostData._GetStringName("Code_TbPost")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' Name_TbPost takes the place of the Text_ field of the ClsTbX... tables. A filter
                ' typed under this column therefore searches the name values.
                col = New Janus.Windows.GridEX.GridEXColumn("Name_TbPost", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbPostData._GetStringName("Name_TbPost")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbPost", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbPostData._GetStringName("ID_TbPost")
                col.Key = _ID
                col.Visible = False
                GrdInfo.RootTable.Columns.Add(col)
            ' Like _Post, this table uses ClsTb... classes and a Name_ text field.
            Case _BaseTables._ReshteShoghli
                Dim col As New Janus.Windows.GridEX.GridEXColumn("Code_TbReshteShoghli", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbReshteShoghliData._GetStringName("Code_TbReshteShoghli")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                ' Name_TbReshteShoghli is the text field for this table, as Name_TbPost is for
                ' _Post. Captions come from ClsTbReshteShoghliData.
                col = New Janus.Windows.GridEX.GridEXColumn("Name_TbReshteShoghli", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbReshteShoghliData._GetStringName("Name_TbReshteShoghli")
                col.FilterRowComparison = Janus.Windows.GridEX.ConditionOperator.Contains
                col.FilterEditType = Janus.Windows.GridEX.FilterEditType.Combo
                GrdInfo.RootTable.Columns.Add(col)

                col = New Janus.Windows.GridEX.GridEXColumn("ID_TbReshteShoghli", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.Default)
                col.Caption = ClsTbReshteShoghliData._GetStringName("ID_TbReshteShoghli")
                col.Key = _ID
                col.Visible = False
                ' This is the last column added for any table. If _Current_Tables matched none of
                ' the 30 cases, RootTable gets no columns from this method.
                GrdInfo.RootTable.Columns.Add(col)
        End Select
    End Sub

    ''' <summary>
    ''' Binds the rows of the current table to the grid. It runs after _Intialize so the columns
    ''' defined there are in place when the data arrives. An unmatched _Current_Tables value leaves
    ''' the grid without a data source, and BtnOk then always shows its warning.
    ''' </summary>
    Public Sub _LoadData()

        ' Keep these cases in step with _Intialize. Adding a table means adding a case in both
        ' places, with matching field names.
        Select Case _Current_Tables
            ' Each call makes a new access object and a new empty InfoTable, so calling _LoadData
            ' again runs the search again and does not reuse an earlier result.
            Case _BaseTables._XCity
                ' The search result is assigned straight to DataSource, and the grid fills the
                ' columns built in _Intialize from its fields. Every case passes the same two
                ' trailing arguments as its neighbours, so a new case should copy them unchanged.
                GrdInfo.DataSource = New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XDec
                GrdInfo.DataSource = New ClsTbXDecAccess()._Search_ClsTbXDecData(New ClsTbXDecData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XDEGREE
                GrdInfo.DataSource = New ClsTbXDEGREEAccess()._Search_ClsTbXDEGREEData(New ClsTbXDEGREEData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XEduField
                GrdInfo.DataSource = New ClsTbXEduFieldAccess()._Search_ClsTbXEduFieldData(New ClsTbXEduFieldData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XHokm
                GrdInfo.DataSource = New ClsTbXHokmAccess()._Search_ClsTbXHokmData(New ClsTbXHokmData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XHokmType
                ' The rows returned here must carry Hokm_Code_TbXHokmType, Hokm_Desc_TbXHokmType
                ' and ID_TbXHokmType, the three fields that the matching case in _Intialize binds.
                GrdInfo.DataSource = New ClsTbXHokmTypeAccess()._Search_ClsTbXHokmTypeData(New ClsTbXHokmTypeData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XInc
                GrdInfo.DataSource = New ClsTbXIncAccess()._Search_ClsTbXIncData(New ClsTbXIncData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XIncScreen
                GrdInfo.DataSource = New ClsTbXIncScreenAccess()._Search_ClsTbXIncScreenData(New ClsTbXIncScreenData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XIsar
                GrdInfo.DataSource = New ClsTbXIsarAccess()._Search_ClsTbXIsarData(New ClsTbXIsarData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XIsarRel
                GrdInfo.DataSource = New ClsTbXIsarRelAccess()._Search_ClsTbXIsarRelData(New ClsTbXIsarRelData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XJOBHAMS
                ' The rows returned here must carry the Job_Code_ and Job_Desc_ fields that the
                ' _XJOBHAMS columns name, along with ID_TbXJOBHAMS for the hidden _ID column.
                GrdInfo.DataSource = New ClsTbXJOBHAMSAccess()._Search_ClsTbXJOBHAMSData(New ClsTbXJOBHAMSData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XLaw
                GrdInfo.DataSource = New ClsTbXLawAccess()._Search_ClsTbXLawData(New ClsTbXLawData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XMadrak
                GrdInfo.DataSource = New ClsTbXMadrakAccess()._Search_ClsTbXMadrakData(New ClsTbXMadrakData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XMadrakExtra
                GrdInfo.DataSource = New ClsTbXMadrakExtraAccess()._Search_ClsTbXMadrakExtraData(New ClsTbXMadrakExtraData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XMartial
                GrdInfo.DataSource = New ClsTbXMartialAccess()._Search_ClsTbXMartialData(New ClsTbXMartialData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XMilitary
                GrdInfo.DataSource = New ClsTbXMilitaryAccess()._Search_ClsTbXMilitaryData(New ClsTbXMilitaryData.InfoTable, _TypeDataBase.None, "")
            ' This is the only case that binds a view class rather than a data class. The
            ' Text_TbXRasteh column added for _XPost in _Intialize reads from this view's rows.
            Case _BaseTables._XPost
                GrdInfo.DataSource = New ClsTbXPostAccess()._Search_ClsTbXPostView(New ClsTbXPostView.InfoTable, _TypeDataBase.None, "")
            ' As in _Intialize, _XProv2 comes before _XProv. Each calls its own access class, so
            ' swapping the two bodies by mistake would bind one table's rows to the other table's
            ' columns.
            Case _BaseTables._XProv2
                GrdInfo.DataSource = New ClsTbXProv2Access()._Search_ClsTbXProv2Data(New ClsTbXProv2Data.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XProv
                GrdInfo.DataSource = New ClsTbXProvAccess()._Search_ClsTbXProvData(New ClsTbXProvData.InfoTable, _TypeDataBase.None, "")
            ' This is the same _xRasteh member as in _Intialize, written with the lower-case x
            ' that case-insensitive Visual Basic accepts.
            Case _BaseTables._xRasteh
                GrdInfo.DataSource = New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XRESHJOB
                GrdInfo.DataSource = New ClsTbXRESHJOBAccess()._Search_ClsTbXRESHJOBData(New ClsTbXRESHJOBData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XRotbeh
                GrdInfo.DataSource = New ClsTbXRotbehAccess()._Search_ClsTbXRotbehData(New ClsTbXRotbehData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XSex
                GrdInfo.DataSource = New ClsTbXSexAccess()._Search_ClsTbXSexData(New ClsTbXSexData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XSort
                GrdInfo.DataSource = New ClsTbXSortAccess()._Search_ClsTbXSortData(New ClsTbXSortData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XState
                GrdInfo.DataSource = New ClsTbXStateAccess()._Search_ClsTbXStateData(New ClsTbXStateData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XUNITS
                GrdInfo.DataSource = New ClsTbXUNITSAccess()._Search_ClsTbXUNITSData(New ClsTbXUNITSData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XWorkState
                GrdInfo.DataSource = New ClsTbXWorkStateAccess()._Search_ClsTbXWorkStateData(New ClsTbXWorkStateData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._XDastgah
                GrdInfo.DataSource = New ClsTbXDastgahAccess()._Search_ClsTbXDastgahData(New ClsTbXDastgahData.InfoTable, _TypeDataBase.None, "")
            ' These last two cases use the ClsTb... access classes rather than ClsTbX....
            Case _BaseTables._Post
                ' _Post binds ClsTbPostData rows, whose Code_TbPost, Name_TbPost and ID_TbPost
                ' fields match the columns from its case in _Intialize.
                GrdInfo.DataSource = New ClsTbPostAccess()._Search_ClsTbPostData(New ClsTbPostData.InfoTable, _TypeDataBase.None, "")
            Case _BaseTables._ReshteShoghli
                ' _ReshteShoghli is the last of the 30 cases. Its rows need the Code_, Name_ and
                ' ID_ fields with the TbReshteShoghli suffix.
                GrdInfo.DataSource = New ClsTbReshteShoghliAccess()._Search_ClsTbReshteShoghliData(New ClsTbReshteShoghliData.InfoTable, _TypeDataBase.None, "")
        End Select

        ' Runs after DataSource is set so that column widths are measured against the loaded rows.
        GrdInfo.AutoSizeColumns(GrdInfo.RootTable)

    End Sub

    ''' <summary>
    ''' _Intialize must run before _LoadData: the columns are defined first, then the rows are bound
    ''' to them. Both read _Current_Tables, so the caller has to set it before showing the form.
    ''' </summary>
    Private Sub FrmSelectNoskhe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load fires once per form instance. As long as nothing else calls _Intialize, its
        ' append-only columns are therefore added exactly once.
        _Intialize()
        ' Any exception raised by the search inside _LoadData is not caught here, so it propagates
        ' out of the Load event.
        _LoadData()
    End Sub

    ''' <summary>
    ''' This is the only place DialogResult.OK is set. The designer gives BtnOk no DialogResult, so
    ''' the dialog stays open until a data row is current.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' CurrentRow can be Nothing when there is no current row, for example when the list is
        ' empty. And evaluates both operands, but neither call reads the row's members, so a
        ' Nothing row does not throw here.
        If Not IsNothing(GrdInfo.CurrentRow) And Not IsDBNull(GrdInfo.CurrentRow) Then
            ' Only a data row counts. The filter row, which the user can be standing on while
            ' typing, and any other non-record row all get the warning instead.
            If GrdInfo.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                ' On a modal dialog, setting DialogResult is enough to close it. Close also ends
                ' the form when it was shown modelessly.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                ' Close keeps the OK result that was just set, so a caller that used ShowDialog
                ' gets OK back. The grid's current row is left as it was, which lets the caller
                ' read the chosen row's _ID cell after the dialog returns.
                Me.Close()
            Else
                ' Same message as the outer Else: a non-record row and a missing row are treated
                ' alike, and the dialog stays open.
                MsgBox("حداقل يك رديف از جدول را انتخاب نماييد", MsgBoxStyle.Critical, "هشدار")
            End If
        Else
            ' No current row at all. The dialog stays open so the user can pick one.
            MsgBox("حداقل يك رديف از جدول را انتخاب نماييد", MsgBoxStyle.Critical, "هشدار")
        End If
    End Sub

    ''' <summary>
    ''' The designer already gives BtnCancel DialogResult.Cancel, so under ShowDialog the button
    ''' closes with Cancel on its own. This handler sets the same result and also closes a form
    ''' shown modelessly.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Setting Cancel here means the result is Cancel however the form was shown, and not only
        ' under ShowDialog, where the designer's button setting already applies.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' If the user instead closes a modal dialog with the window's close box, no handler here
        ' runs, and ShowDialog then also returns Cancel.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replaces the grid's filter with a condition built from the filter row cells, one Contains
    ''' condition per column. The conditions are joined with Or, so a row passes when any one column
    ''' matches. For example, with "12" typed under code and "ab" under text, a row whose code is
    ''' "312" and whose text is "xy" still shows.
    ''' </summary>
    Private Sub GrdInfo_ApplyingFilter(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdInfo.ApplyingFilter
        Dim fxFilters As New Janus.Windows.GridEX.GridEXFilterCondition
        Dim fx As New Janus.Windows.GridEX.GridEXFilterCondition
        ' fxGroup collects one condition for each filter cell that holds something, and it is the
        ' object that finally becomes the grid's filter. fx is rebuilt for each column that adds a
        ' condition.
        Dim fxGroup As New Janus.Windows.GridEX.GridEXFilterCondition

        ' The loop visits every column in RootTable, the hidden _ID column included, in the order
        ' _Intialize added them.
        For Each col As Janus.Windows.GridEX.GridEXColumn In GrdInfo.RootTable.Columns
            ' _Intialize sets Combo on every visible column but sets no FilterEditType on the
            ' hidden _ID column. That column therefore goes to the TextBox branch or the Else
            ' branch, depending on the value it has by default.
            Select Case col.FilterEditType
                Case FilterEditType.Combo
                    ' Every visible column added in _Intialize is a Combo column, so text typed by
                    ' the user takes this branch. The cell's Text, not its Value, is normalised
                    ' with _FixFarsi_Hokm. A condition is added here only when the cell holds
                    ' some text.
                    If Not String.IsNullOrEmpty(GrdInfo.FilterRow.Cells(col).Text) Then
                    ' Contains is the same comparison set on each column's FilterRowComparison, so
                    ' a typed value filters here exactly as that setting says. Only the typed
                    ' Text, after _FixFarsi_Hokm, is matched against the column.
                    fx = New Janus.Windows.GridEX.GridEXFilterCondition(col, ConditionOperator.Contains, _FixFarsi_Hokm(GrdInfo.FilterRow.Cells(col).Text))
                    ' The group starts empty. The first condition takes And because nothing comes
                    ' before it, and every later condition joins with Or.
                    If fxGroup.Conditions.Count = 0 Then
                        ' For example, with cells filled under code and text, the group becomes
                        ' code-condition Or text-condition. With a single filled cell the group
                        ' holds one condition, and the filter is that condition alone.
                        fxGroup.AddCondition(LogicalOperator.And, fx)
                    Else
                        fxGroup.AddCondition(LogicalOperator.Or, fx)
                    End If
                    End If
                ' The TextBox and Else branches behave the same way: they normalise with _FixFarsi
                ' and add a condition only when the cell has a value.
                Case FilterEditType.TextBox
                    ' IsDBNull returns False for Nothing, so evaluating both sides of And cannot
                    ' fail on an empty cell. Unlike the Combo branch, this test looks at the
                    ' cell's Value, while the condition itself is built from the cell's Text.
                    If Not IsNothing(GrdInfo.FilterRow.Cells(col).Value) And Not IsDBNull(GrdInfo.FilterRow.Cells(col).Value) Then
                        fx = New Janus.Windows.GridEX.GridEXFilterCondition(col, ConditionOperator.Contains, _FixFarsi(GrdInfo.FilterRow.Cells(col).Text))
                        If fxGroup.Conditions.Count = 0 Then
                            fxGroup.AddCondition(LogicalOperator.And, fx)
                        Else
                            fxGroup.AddCondition(LogicalOperator.Or, fx)
                        End If
                    End If
                ' Else takes any FilterEditType other than Combo and TextBox, and it treats it
                ' exactly like TextBox.
                Case Else
                    If Not IsNothing(GrdInfo.FilterRow.Cells(col).Value) And Not IsDBNull(GrdInfo.FilterRow.Cells(col).Value) Then
                        fx = New Janus.Windows.GridEX.GridEXFilterCondition(col, ConditionOperator.Contains, _FixFarsi(GrdInfo.FilterRow.Cells(col).Text))
                        If fxGroup.Conditions.Count = 0 Then
                            fxGroup.AddCondition(LogicalOperator.And, fx)
                        Else
                            fxGroup.AddCondition(LogicalOperator.Or, fx)
                        End If
                    End If
            End Select
        Next
        ' Assigned once, after every column has been visited, so the whole group replaces the
        ' previous filter in a single step.
        GrdInfo.RootTable.FilterCondition = If(fxGroup.Conditions.Count = 0, Nothing, fxGroup)
        ' Cancelling the event stops the grid from building its own filter from the filter row, so
        ' the group assigned above is the only filter in force.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' This handler is attached to GrdInfo.KeyPress, but its body is empty. Keys typed into the
    ''' grid, the filter row included, get no extra handling from this form.
    ''' </summary>
    Private Sub GrdInfo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GrdInfo.KeyPress

    End Sub
End Class
