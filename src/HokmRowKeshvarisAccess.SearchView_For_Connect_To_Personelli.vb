Partial Public Class HokmRowKeshvarisAccess

    ''' <summary>
    ''' Reads the decrees of the Pajohesh personnel system (HokmKeshvaries, with their pay rows in
    ''' HokmRowKeshvaris) for the employee _info._EmpID (0: every employee), on the Network_Read
    ''' connection, as the other searches of that system do. Decrees with EventCode 1 are not
    ''' counted.
    ''' _BedehiKosor_All: the decrees a debt form is calculated from, each tagged in
    ''' Selected_Hokm_For_Bedehi: 3 the latest decree, 4 the latest that starts by _info._StartDate
    ''' (only when given), 1 the first formal decree (the earlier of the latest 74 and the latest
    ''' 75) and 2 the latest change of fund (211); the columns of _GetSqlCommand(_Last_Hokm) with
    ''' the pay rows, plus Fi and Score of each pay row and Course (Units.BreakCode).
    ''' Any other selection: the first formal decree, the latest 74 and the latest 75 decree side
    ''' by side (_GetSqlCommand(_None)), with its pay rows.
    ''' When the server cannot be read the message is shown and the view is empty; on any other
    ''' error the message is shown and Nothing is returned.
    ''' </summary>
    Public Function _SearchView_For_Connect_To_Personelli(ByVal _info As HokmRowKeshvarisView.InfoTable) As HokmRowKeshvarisView
        Try
            Dim _db As New ClsDataBase
            Dim _HokmRowKeshvarisView As New HokmRowKeshvarisView
            ' " and EmpID=@EmpID" for one employee, nothing for all; the same parameter serves every
            ' part of the query.
            Dim _EmpID As String = String.Empty
            If _info._EmpID <> 0 Then
                _EmpID = " and EmpID=@EmpID"
                _db._lstParameterName.Add("@EmpID")
                _db._lstParameterValue.Add(CStr(_info._EmpID))
            End If

            If _info._selection = HokmRowKeshvarisView.Selection._BedehiKosor_All Then
                _db._StrSql = " Select " & HokmRowKeshvarisView._GetSqlCommand(HokmRowKeshvarisView.Selection._Last_Hokm)
                _db._StrSql &= ",HokmRowKeshvaris.FirstPayment as Fi"
                _db._StrSql &= ",HokmRowKeshvaris.Score as Score"
                _db._StrSql &= ",coalesce( Units.BreakCode , 0 ) as Course"
                _db._StrSql &= ",Tab.Type as Selected_Hokm_For_Bedehi"
                _db._StrSql &= " From ( "
                ' Latest decree.
                _db._StrSql &= " Select max(Serial) as Serial,EmpID," & CInt(ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm) & " as Type From HokmKeshvaries"
                _db._StrSql &= " Where EventCode<>" & 1 & _EmpID & " Group By EmpID"
                ' Latest decree that starts by the date of the request.
                If _info._StartDate <> 0 Then
                    _db._StrSql &= " union Select max(Serial) as Serial,EmpID," & CInt(ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request) & " as Type From HokmKeshvaries"
                    _db._StrSql &= " Where EventCode<>" & 1 & _EmpID & " and StartDate<=@StartDate Group By EmpID"
                    _db._lstParameterName.Add("@StartDate")
                    _db._lstParameterValue.Add(CStr(_info._StartDate))
                End If
                ' First formal decree: the earlier of the latest hiring (74) and the latest start
                ' (75) decree.
                _db._StrSql &= " union Select min(Serial) as Serial,EmpID," & CInt(ClsGlobal._Selected_Hokm_For_Bedehi._First) & " as Type From ("
                _db._StrSql &= " Select max(Serial) as Serial,EmpID From HokmKeshvaries Where EventCode=" & 74 & _EmpID & " Group By EmpID"
                _db._StrSql &= " union Select max(Serial) as Serial,EmpID From HokmKeshvaries Where EventCode=" & 75 & _EmpID & " Group By EmpID"
                _db._StrSql &= " ) as Tab_First Group By EmpID"
                ' Latest change of fund.
                _db._StrSql &= " union Select max(Serial) as Serial,EmpID," & CInt(ClsGlobal._Selected_Hokm_For_Bedehi._Change) & " as Type From HokmKeshvaries"
                _db._StrSql &= " Where EventCode=" & 211 & _EmpID & " Group By EmpID"
                _db._StrSql &= " ) as Tab"
                _db._StrSql &= " inner join HokmKeshvaries on HokmKeshvaries.EmpID=Tab.EmpID and HokmKeshvaries.Serial=Tab.Serial"
                _db._StrSql &= " left outer join Units on Units.UnitCode=HokmKeshvaries.UnitCode"
                _db._StrSql &= " left outer join HokmRowKeshvaris on HokmRowKeshvaris.EmpID=HokmKeshvaries.EmpID and HokmRowKeshvaris.Serial=HokmKeshvaries.Serial"
                _db._StrSql &= " order by Selected_Hokm_For_Bedehi"
            Else
                ' The latest 74 and the latest 75 decree of each employee, side by side; either may
                ' be missing.
                _db._StrSql = " Select " & HokmRowKeshvarisView._GetSqlCommand(HokmRowKeshvarisView.Selection._None)
                _db._StrSql &= " From "
                For Each _EventCode As Integer In New Integer() {74, 75}
                    If _EventCode = 75 Then _db._StrSql &= " Full Outer Join "
                    _db._StrSql &= " ( Select * From HokmKeshvaries Where EventCode=" & _EventCode & _EmpID
                    _db._StrSql &= " and Serial=( Select max(HokmKeshvaries_1.Serial) From HokmKeshvaries as HokmKeshvaries_1"
                    _db._StrSql &= " Where HokmKeshvaries_1.EmpID=HokmKeshvaries.EmpID and HokmKeshvaries_1.EventCode=" & _EventCode & " ) ) as HokmKeshvaries" & _EventCode
                Next
                _db._StrSql &= " on HokmKeshvaries" & 75 & ".EmpID=HokmKeshvaries" & 74 & ".EmpID"
                _db._StrSql &= " left outer join HokmRowKeshvaris on HokmRowKeshvaris.EmpID=coalesce( HokmKeshvaries" & 74 & ".EmpID,HokmKeshvaries" & 75 & ".EmpID )"
                _db._StrSql &= " and HokmRowKeshvaris.Serial=coalesce( HokmKeshvaries" & 74 & ".Serial,HokmKeshvaries" & 75 & ".Serial )"
            End If

            _db._ReadData(_HokmRowKeshvarisView, ClsGlobal._TypeDataBase.Network_Read, "", False)
            Return _HokmRowKeshvarisView
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return Nothing
        End Try
    End Function

End Class
