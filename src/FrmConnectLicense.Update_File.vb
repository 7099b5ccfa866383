' Copies the current region's license record from the License database into the None and Parameter
' databases as parameter rows, keyed by _CurrentMantaghe. _Update_File first reads the license
' view from the License database, hiding rows whose ID_Region is -1, and when more than one row is
' visible it runs up to two duplicate-clearing passes, re-reading after each. It writes only when
' exactly one license row remains and the None view returns exactly one row. It writes type 36
' with the region itself, then, if that write succeeded, types 183, 37 and 184 carrying the
' license row's TypeDataBase, NameComputer and IS_Main values. Each value goes to None and then to
' Parameter, inserted when the matching ID_ column is null and updated under that id otherwise.
Partial Public Class FrmConnectLicense
    Inherits System.Windows.Forms.Form

    Public Shared Function _Update_File() As Boolean
        ' Starts False, so a run that skips every write returns False.
        Dim Result_Change As Boolean = False
        Dim _InfoTable As ClsParameter.InfoTable
        ' This key holds only the region id and is reused for every re-read of the License view,
        ' so each pass searches with the same key.
        Dim _InfoTable_Search As New ClsParameter.InfoTable
        _InfoTable_Search._Id_TbMantaghe = _CurrentMantaghe
        Dim _DataView_InfoTable_None As ClsParameterView
        Dim _DataView_InfoTable_Parameter As ClsParameterView
        Dim _DataView_InfoTable_Access As New DataView
        ' The returned table is wrapped in a DataView so the RowFilter can hide rows whose
        ' ID_Region is -1 without changing the table, and Count then reports only the visible
        ' rows.
        _DataView_InfoTable_Access.Table = New ClsParameterAccess()._Search_View_License(_InfoTable_Search, _TypeDataBase.License, "", _Type_File_Recieve_From_Site._License)
        _DataView_InfoTable_Access.RowFilter = "ID_Region<>-1"
        If _DataView_InfoTable_Access.Count > 1 Then
            ' The cleanup is handed the whole underlying table, hidden rows included. The search
            ' is then repeated and the filter set again, so the next count comes from fresh
            ' results.
            _Clear_Duplicate_Item(_DataView_InfoTable_Access.Table, _TypeDataBase.License, "")
            _DataView_InfoTable_Access.Table = New ClsParameterAccess()._Search_View_License(_InfoTable_Search, _TypeDataBase.License, "", _Type_File_Recieve_From_Site._License)
            _DataView_InfoTable_Access.RowFilter = "ID_Region<>-1"
            If _DataView_InfoTable_Access.Count > 1 Then
                ' In the second pass the first visible row's ID_Region goes to the other-id
                ' cleanup, and the view is refreshed only when that call returns True. Otherwise
                ' more than one row stays visible, the check before writing fails, and nothing is
                ' written.
                Dim __Access As Boolean = New ClsParameterAccess()._Clear_Duplicate_Other_ID_TbParameter(CInt(_DataView_InfoTable_Access(0)("ID_Region")), _TypeDataBase.License, "")
                If __Access = True Then
                    _DataView_InfoTable_Access.Table = New ClsParameterAccess()._Search_View_License(_InfoTable_Search, _TypeDataBase.License, "", _Type_File_Recieve_From_Site._License)
                    _DataView_InfoTable_Access.RowFilter = "ID_Region<>-1"
                End If
            End If
        End If
        _InfoTable = New ClsParameter.InfoTable
        _InfoTable._Id_TbMantaghe = _CurrentMantaghe
        ' The None and Parameter views are read before any write, so their ID_ columns show
        ' whether each value already has a row.
        _DataView_InfoTable_None = New ClsParameterAccess()._Search_View_License(_InfoTable, _TypeDataBase.None, "", _Type_File_Recieve_From_Site._License)
        _DataView_InfoTable_Parameter = New ClsParameterAccess()._Search_View_License(_InfoTable, _TypeDataBase.Parameter, "", _Type_File_Recieve_From_Site._License)
        ' And evaluates both sides. Zero or several rows in either result skip all writes.
        If _DataView_InfoTable_None.Rows.Count = 1 And _DataView_InfoTable_Access.Count = 1 Then
            _InfoTable = New ClsParameter.InfoTable
            _InfoTable._Id_TbMantaghe = _CurrentMantaghe
            _InfoTable._Type_TbPara = 36
            ' Relation is copied from the single license row, with DBNull mapped to -1. Every
            ' value taken from that row below uses the same mapping.
            _InfoTable._Relation_TbPara = IIf(IsDBNull(_DataView_InfoTable_Access(0)("Relation")), -1, _DataView_InfoTable_Access(0)("Relation"))
            _InfoTable._Value_TbPara = _CurrentMantaghe
            _InfoTable._Update_Value_TbPara = _Updated._Yes
            ' IIf turns a null ID_Region into -1 and ToString gives "-1". Comparing that string
            ' with the number -1 converts it back to a number, so a null id means insert. A stored
            ' id such as 12 gives "12", which differs, so the row with id 12 is updated instead.
            If IIf(IsDBNull(_DataView_InfoTable_None.Rows(0)("ID_Region")), -1, _DataView_InfoTable_None.Rows(0)("ID_Region")).ToString = -1 Then
                ' An _Insert return of -1 counts as failure, and any other return counts as
                ' success.
                Result_Change = If(New ClsParameterAccess()._Insert(_InfoTable, _TypeDataBase.None, "") = -1, False, True)
            Else
                _InfoTable._Id_TbPara = CLng(_DataView_InfoTable_None.Rows(0)("ID_Region"))
                Result_Change = New ClsParameterAccess()._Update(_InfoTable, _TypeDataBase.None, "")
            End If
            ' The Parameter view is read at its first row without its own count check, so this
            ' branch expects it to hold at least one row.
            If IIf(IsDBNull(_DataView_InfoTable_Parameter.Rows(0)("ID_Region")), -1, _DataView_InfoTable_Parameter.Rows(0)("ID_Region")).ToString = -1 Then
                ' This assignment replaces the None result, so only the Parameter write decides
                ' whether the later values are written.
                Result_Change = If(New ClsParameterAccess()._Insert(_InfoTable, _TypeDataBase.Parameter, "") = -1, False, True)
            Else
                _InfoTable._Id_TbPara = CLng(_DataView_InfoTable_Parameter.Rows(0)("ID_Region"))
                Result_Change = New ClsParameterAccess()._Update(_InfoTable, _TypeDataBase.Parameter, "")
            End If
            _InfoTable = New ClsParameter.InfoTable
            _InfoTable._Id_TbMantaghe = _CurrentMantaghe
            ' Both views are read again after the region writes, so the ID_ columns used for the
            ' remaining values come from this new read and not from the earlier one.
            _DataView_InfoTable_None = New ClsParameterAccess()._Search_View_License(_InfoTable, _TypeDataBase.None, "", _Type_File_Recieve_From_Site._License)
            _DataView_InfoTable_Parameter = New ClsParameterAccess()._Search_View_License(_InfoTable, _TypeDataBase.Parameter, "", _Type_File_Recieve_From_Site._License)
            If Result_Change = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Id_TbMantaghe = _CurrentMantaghe
                ' The value comes from the license row's TypeDataBase column, and the existing
                ' rows are found through each view's ID_TypeDataBase column.
                _InfoTable._Type_TbPara = 183
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_DataView_InfoTable_Access(0)("Relation")), -1, _DataView_InfoTable_Access(0)("Relation"))
                _InfoTable._Value_TbPara = IIf(IsDBNull(_DataView_InfoTable_Access(0)("TypeDataBase")), -1, _DataView_InfoTable_Access(0)("TypeDataBase"))
                _InfoTable._Update_Value_TbPara = _Updated._Yes
                If IIf(IsDBNull(_DataView_InfoTable_None.Rows(0)("ID_TypeDataBase")), -1, _DataView_InfoTable_None.Rows(0)("ID_TypeDataBase")).ToString = -1 Then
                    Result_Change = If(New ClsParameterAccess()._Insert(_InfoTable, _TypeDataBase.None, "") = -1, False, True)
                Else
                    _InfoTable._Id_TbPara = CLng(_DataView_InfoTable_None.Rows(0)("ID_TypeDataBase"))
                    Result_Change = New ClsParameterAccess()._Update(_InfoTable, _TypeDataBase.None, "")
                End If
                If IIf(IsDBNull(_DataView_InfoTable_Parameter.Rows(0)("ID_TypeDataBase")), -1, _DataView_InfoTable_Parameter.Rows(0)("ID_TypeDataBase")).ToString = -1 Then
                    Result_Change = If(New ClsParameterAccess()._Insert(_InfoTable, _TypeDataBase.Parameter, "") = -1, False, True)
                Else
                    _InfoTable._Id_TbPara = CLng(_DataView_InfoTable_Parameter.Rows(0)("ID_TypeDataBase"))
                    Result_Change = New ClsParameterAccess()._Update(_InfoTable, _TypeDataBase.Parameter, "")
                End If
                ' A new InfoTable per value means no _Id_TbPara left by the previous update
                ' carries over into an insert.
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Id_TbMantaghe = _CurrentMantaghe
                ' This is the same None-then-Parameter pair for NameComputer, matched on
                ' ID_NameComputer.
                _InfoTable._Type_TbPara = 37
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_DataView_InfoTable_Access(0)("Relation")), -1, _DataView_InfoTable_Access(0)("Relation"))
                _InfoTable._Value_TbPara = IIf(IsDBNull(_DataView_InfoTable_Access(0)("NameComputer")), -1, _DataView_InfoTable_Access(0)("NameComputer"))
                _InfoTable._Update_Value_TbPara = _Updated._Yes
                If IIf(IsDBNull(_DataView_InfoTable_None.Rows(0)("ID_NameComputer")), -1, _DataView_InfoTable_None.Rows(0)("ID_NameComputer")).ToString = -1 Then
                    Result_Change = If(New ClsParameterAccess()._Insert(_InfoTable, _TypeDataBase.None, "") = -1, False, True)
                Else
                    _InfoTable._Id_TbPara = CLng(_DataView_InfoTable_None.Rows(0)("ID_NameComputer"))
                    Result_Change = New ClsParameterAccess()._Update(_InfoTable, _TypeDataBase.None, "")
                End If
                If IIf(IsDBNull(_DataView_InfoTable_Parameter.Rows(0)("ID_NameComputer")), -1, _DataView_InfoTable_Parameter.Rows(0)("ID_NameComputer")).ToString = -1 Then
                    Result_Change = If(New ClsParameterAccess()._Insert(_InfoTable, _TypeDataBase.Parameter, "") = -1, False, True)
                Else
                    _InfoTable._Id_TbPara = CLng(_DataView_InfoTable_Parameter.Rows(0)("ID_NameComputer"))
                    Result_Change = New ClsParameterAccess()._Update(_InfoTable, _TypeDataBase.Parameter, "")
                End If
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Id_TbMantaghe = _CurrentMantaghe
                ' This is the same pair for IS_Main, matched on ID_IS_Main. Failures in the
                ' earlier pairs are overwritten, not checked, so every pair runs.
                _InfoTable._Type_TbPara = 184
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_DataView_InfoTable_Access(0)("Relation")), -1, _DataView_InfoTable_Access(0)("Relation"))
                _InfoTable._Value_TbPara = IIf(IsDBNull(_DataView_InfoTable_Access(0)("IS_Main")), -1, _DataView_InfoTable_Access(0)("IS_Main"))
                _InfoTable._Update_Value_TbPara = _Updated._Yes
                If IIf(IsDBNull(_DataView_InfoTable_None.Rows(0)("ID_IS_Main")), -1, _DataView_InfoTable_None.Rows(0)("ID_IS_Main")).ToString = -1 Then
                    Result_Change = If(New ClsParameterAccess()._Insert(_InfoTable, _TypeDataBase.None, "") = -1, False, True)
                Else
                    _InfoTable._Id_TbPara = CLng(_DataView_InfoTable_None.Rows(0)("ID_IS_Main"))
                    Result_Change = New ClsParameterAccess()._Update(_InfoTable, _TypeDataBase.None, "")
                End If
                If IIf(IsDBNull(_DataView_InfoTable_Parameter.Rows(0)("ID_IS_Main")), -1, _DataView_InfoTable_Parameter.Rows(0)("ID_IS_Main")).ToString = -1 Then
                    Result_Change = If(New ClsParameterAccess()._Insert(_InfoTable, _TypeDataBase.Parameter, "") = -1, False, True)
                Else
                    _InfoTable._Id_TbPara = CLng(_DataView_InfoTable_Parameter.Rows(0)("ID_IS_Main"))
                    Result_Change = New ClsParameterAccess()._Update(_InfoTable, _TypeDataBase.Parameter, "")
                End If
            End If
        End If
        ' The result is the outcome of the last write made. It comes from the IS_Main Parameter
        ' write when the full block ran, or from the region Parameter write when that one failed.
        ' It is False when no write happened.
        Return Result_Change
    End Function
End Class
