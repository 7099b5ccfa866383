' Builds and runs one report query that joins Tb69 records with person rows from Tb22, then
' attaches display names for four coded columns. The SQL text is assembled piece by piece in a
' ClsDataBase object, along with parallel lists of parameter names and values, and _ReadData
' consumes both at the end. Two nearly mirrored branches build the inner query. For the Network
' and Local_SqlExperss database types, every column is wrapped in DecryptByPassPhrase with
' ClsDataBase._Keys; otherwise columns are read directly. If any exception is thrown, its message
' is shown in a message box and an empty ClsTbH580ExportView is returned.
Imports System.Data.SqlServerCe

Partial Public Class ClsTbH580Access

    ''' <summary>
    ''' The filter values in the InfoTable decide which WHERE conditions are added. A blank _Start,
    ''' an _ID_TbPrs of zero, a _Status_TbH580 of _None, or a selection other than Logged or
    ''' NotLogged each leaves its filter out.
    ''' </summary>
    Public Function SearchView_Export(ByVal InfoClsTbH580ExportView As ClsTbH580ExportView.InfoTable) As ClsTbH580ExportView
        Try
            Dim Info As ClsTbH580ExportView.InfoTable = InfoClsTbH580ExportView
            Dim Where As String = String.Empty
            ' dbObj holds the growing SQL string in _StrSql and the parameter lists. Names and
            ' values must be added in the same order, because the two lists are only paired by
            ' position.
            Dim dbObj As New ClsDataBase
            ' Both branches produce the same shape of query: a Tb69 select ending in ") as Tb69",
            ' then an inner join to a Tb22 subquery. The only difference is whether columns are
            ' decrypted in SQL.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The select has no opening parenthesis here. The "( " that pairs with the ") as
                ' Tb69" added later is put in front when the whole text is wrapped further down.
                dbObj._StrSql &= "  select " & ClsTbH580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " from Tb69"
                If Info._Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                    ' Dates are compared as numbers, using the digits at positions 1-4, 6-7 and
                    ' 9-10 of the stored text. For example, "1399/05/12" becomes 1399*10000 +
                    ' 5*100 + 12 = 13990512. Val reads only up to the first non-digit, so _Start
                    ' and _End must already hold that eight-digit form. The bounds are applied
                    ' only when _Start is set, and the upper one only when _End is set too.
                    If Info._Start <> String.Empty Then
                        If Where <> String.Empty Then
                            Where &= " and "
                        End If
                        Where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)), 1 , 4 )* 10000 + "
                        Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)), 6 , 2 ) * 100 + "
                        Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)), 9 , 2 ) "
                        Where &= "  >= " & Val(Info._Start)
                        If Info._End <> String.Empty Then
                            Where &= " and "
                            Where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)), 1 , 4 )* 10000 + "
                            Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)), 6 , 2 ) * 100 + "
                            Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)), 9 , 2 ) "
                            Where &= "  <= " & Val(Info._End)
                        End If
                    End If
                ElseIf Info._Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then
                    ' Issue-date filtering works the same way as the execution-date block above,
                    ' but reads Col791 instead of Col769.
                    If Info._Start <> String.Empty Then
                        If Where <> String.Empty Then
                            Where &= " and "
                        End If
                        Where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col791)), 1 , 4 )* 10000 + "
                        Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col791)), 6 , 2 ) * 100 + "
                        Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col791)), 9 , 2 ) "
                        Where &= "  >= " & Val(Info._Start)
                        If Info._End <> String.Empty Then
                            Where &= " and "
                            Where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col791)), 1 , 4 )* 10000 + "
                            Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col791)), 6 , 2 ) * 100 + "
                            Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col791)), 9 , 2 ) "
                            Where &= "  <= " & Val(Info._End)
                        End If
                    End If
                End If
                ' The condition text comes from _GetString_DecryptByPassPhrase for Col746 with the
                ' name ID_TbPrs. The value is registered once as @ID_TbPrs, and the Tb22 subquery
                ' below reuses that parameter without adding it again.
                If Info._ID_TbPrs <> 0 Then
                    Where &= IIf(Where <> String.Empty, " and ", String.Empty)
                    Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col746", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    dbObj._lstParameterName.Add("@ID_TbPrs")
                    dbObj._lstParameterValue.Add(Info._ID_TbPrs)
                End If
                ' The status filter uses Col798 and is skipped when the requested status is _None,
                ' so _None means "any status".
                If Info._Status_TbH580 <> ClsGlobal._StateHokm._None Then
                    Where &= IIf(Where <> String.Empty, " and ", String.Empty)
                    Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col798", "Status_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    dbObj._lstParameterName.Add("@Status_TbH580")
                    dbObj._lstParameterValue.Add(Info._Status_TbH580)
                End If
                ' These conditions test the decrypted Col745. NotLogged keeps rows where it is not
                ' null and Logged keeps rows where it is null. Any other selection adds no
                ' condition.
                If Info._Selection = ClsTbH580ExportView.Selection.NotLogged Then
                    Where &= IIf(Where <> String.Empty, " and ", String.Empty)
                    Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col745)) is not null"
                ElseIf Info._Selection = ClsTbH580ExportView.Selection.Logged Then
                    Where &= IIf(Where <> String.Empty, " and ", String.Empty)
                    Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col745)) is  null"
                End If
                If Where <> String.Empty Then
                    dbObj._StrSql &= " where " & Where
                End If
                ' Where is cleared so the Tb22 subquery gets its own conditions. Without the
                ' reset, the Tb69 column tests would be copied into the Tb22 WHERE clause.
                Where = String.Empty
                dbObj._StrSql &= " ) as  Tb69"
                dbObj._StrSql &= " inner join "
                dbObj._StrSql &= " ( "
                ' The person columns come from ClsPrs._GetSqlCommand with _Test and _None as
                ' arguments. Both subqueries must expose an ID_TbPrs column, because the join
                ' below matches on it.
                dbObj._StrSql &= "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"
                ' The condition reuses the ID_TbPrs parameter name, so it depends on the Tb69
                ' block above having already added @ID_TbPrs under the same test.
                If Info._ID_TbPrs <> 0 Then
                    Where &= IIf(Where <> String.Empty, " and ", String.Empty)
                    Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col170", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                End If
                If Where <> String.Empty Then
                    dbObj._StrSql &= " where " & Where
                End If
                dbObj._StrSql &= " ) as  Tb22"
                dbObj._StrSql &= " on Tb69.ID_TbPrs"
                dbObj._StrSql &= " = Tb22.ID_TbPrs"
            Else
                ' This branch reads columns directly and uses the caption form of the column list.
                ' Its conditions are plain text with @ parameters, so no key is put into the SQL.
                dbObj._StrSql &= "  select " & ClsTbH580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " from Tb69"
                If Info._Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                    If Info._Start <> String.Empty Then
                        If Where <> String.Empty Then
                            Where &= " and "
                        End If
                        Where &= "substring(Col769, 1 , 4 )* 10000 + "
                        Where &= "substring(Col769, 6 , 2 ) * 100 + "
                        Where &= "substring(Col769, 9 , 2 ) "
                        Where &= "  >= " & Val(Info._Start)
                        If Info._End <> String.Empty Then
                            Where &= " and "
                            Where &= "substring(Col769, 1 , 4 )* 10000 + "
                            Where &= "substring(Col769, 6 , 2 ) * 100 + "
                            Where &= "substring(Col769, 9 , 2 ) "
                            Where &= "  <= " & Val(Info._End)
                        End If
                    End If
                ElseIf Info._Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then
                    If Info._Start <> String.Empty Then
                        If Where <> String.Empty Then
                            Where &= " and "
                        End If
                        Where &= "substring(Col791, 1 , 4 )* 10000 + "
                        Where &= "substring(Col791, 6 , 2 ) * 100 + "
                        Where &= "substring(Col791, 9 , 2 ) "
                        Where &= "  >= " & Val(Info._Start)
                        If Info._End <> String.Empty Then
                            Where &= " and "
                            Where &= "substring(Col791, 1 , 4 )* 10000 + "
                            Where &= "substring(Col791, 6 , 2 ) * 100 + "
                            Where &= "substring(Col791, 9 , 2 ) "
                            Where &= "  <= " & Val(Info._End)
                        End If
                    End If
                End If
                ' As in the other branch, @ID_TbPrs is added only once. The Col170 condition for
                ' Tb22 below relies on that entry.
                If Info._ID_TbPrs <> 0 Then
                    Where &= IIf(Where <> String.Empty, " and ", String.Empty)
                    Where &= "Col746=@ID_TbPrs"
                    dbObj._lstParameterName.Add("@ID_TbPrs")
                    dbObj._lstParameterValue.Add(Info._ID_TbPrs)
                End If
                If Info._Status_TbH580 <> ClsGlobal._StateHokm._None Then
                    Where &= IIf(Where <> String.Empty, " and ", String.Empty)
                    Where &= "Col798=@Status_TbH580"
                    dbObj._lstParameterName.Add("@Status_TbH580")
                    dbObj._lstParameterValue.Add(Info._Status_TbH580)
                End If
                If Info._Selection = ClsTbH580ExportView.Selection.NotLogged Then
                    Where &= IIf(Where <> String.Empty, " and ", String.Empty)
                    Where &= "Col745 is not null"
                ElseIf Info._Selection = ClsTbH580ExportView.Selection.Logged Then
                    Where &= IIf(Where <> String.Empty, " and ", String.Empty)
                    Where &= "Col745 is  null"
                End If
                If Where <> String.Empty Then
                    dbObj._StrSql &= " where " & Where
                End If
                ' Where is reset for the same reason as in the other branch: it keeps the Tb69
                ' conditions out of the Tb22 subquery.
                Where = String.Empty
                dbObj._StrSql &= " ) as  Tb69"
                dbObj._StrSql &= " inner join "
                dbObj._StrSql &= " ( "
                dbObj._StrSql &= "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"
                If Info._ID_TbPrs <> 0 Then
                    Where &= IIf(Where <> String.Empty, " and ", String.Empty)
                    Where &= "Col170=@ID_TbPrs"
                End If
                If Where <> String.Empty Then
                    dbObj._StrSql &= " where " & Where
                End If
                dbObj._StrSql &= " ) as  Tb22"
                dbObj._StrSql &= " on Tb69.ID_TbPrs"
                dbObj._StrSql &= " = Tb22.ID_TbPrs"
            End If
            ' Where is reused to hold the query built so far. It is then wrapped as "select <view
            ' columns> from ( <Tb69 part> ) as Tb69 inner join (...) as Tb22 on ...", and this "(
            ' " closes the parenthesis balance.
            Where = dbObj._StrSql
            dbObj._StrSql = "  select " & ClsTbH580ExportView._GetSqlCommand() & " from ( " & Where
            dbObj._StrSql &= " left outer join ( "
            ' Each ClsDomain row becomes one "Select id as Id_Domain, N'name' as Name_Domain"
            ' line, joined with union, which gives an inline lookup table. For example, rows
            ' (1,'A') and (2,'B') give " Select 1 as Id_Domain,N'A' as Name_Domain union  Select 2
            ' as Id_Domain,N'B' as Name_Domain".
            Dim dtTypeBazneshastegi As New ClsDomain(ClsGlobal._Enum._TypeBazneshastegi, False)
            For Each dr As DataRow In dtTypeBazneshastegi.Rows
                dbObj._StrSql &= " Select " & CStr(dr("Id_Domain")) & " as Id_Domain"
                ' Single quotes in the name are doubled so the name stays inside its N'...'
                ' literal.
                dbObj._StrSql &= ",N'" & dr("Name_Domain").ToString.Replace("'", "''") & "' as " & "Name_Domain"
                dbObj._StrSql &= " union "
            Next
            ' This drops the trailing " union " left by the last loop pass. It relies on the
            ' domain having at least one row; with none, the removed characters would come from
            ' the join text instead.
            dbObj._StrSql = dbObj._StrSql.Remove(dbObj._StrSql.Length - Len(" union "), Len(" union "))
            dbObj._StrSql &= " ) as Domain_TypeBazneshastegi on "
            dbObj._StrSql &= "Domain_TypeBazneshastegi.Id_Domain"
            ' coalesce maps a null code to -1, so it matches no lookup row unless a domain row has
            ' id -1. Because this is a left outer join, the record is still kept, with a null
            ' Name_Domain.
            dbObj._StrSql &= "=coalesce(Tb69.Type_TbH580,-1)"
            dbObj._StrSql &= " left outer join ( "
            ' The rank-title lookup is built the same way and joined on Tb69.RotbeShoghli.
            Dim dtRotbe As New ClsDomain(ClsGlobal._Enum._Rotbe, False)
            For Each dr As DataRow In dtRotbe.Rows
                dbObj._StrSql &= " Select " & CStr(dr("Id_Domain")) & " as Id_Domain"
                dbObj._StrSql &= ",N'" & dr("Name_Domain").ToString.Replace("'", "''") & "' as " & "Name_Domain"
                dbObj._StrSql &= " union "
            Next
            dbObj._StrSql = dbObj._StrSql.Remove(dbObj._StrSql.Length - Len(" union "), Len(" union "))
            dbObj._StrSql &= " ) as Domain_Rotbe on "
            dbObj._StrSql &= "Domain_Rotbe.Id_Domain"
            dbObj._StrSql &= "=coalesce(Tb69.RotbeShoghli,-1)"
            dbObj._StrSql &= " left outer join ( "
            ' The Rank lookup is joined on Tb69.Rank with the same null-to-minus-one mapping.
            Dim dtRank As New ClsDomain(ClsGlobal._Enum._Rank, False)
            For Each dr As DataRow In dtRank.Rows
                dbObj._StrSql &= " Select " & CStr(dr("Id_Domain")) & " as Id_Domain"
                dbObj._StrSql &= ",N'" & dr("Name_Domain").ToString.Replace("'", "''") & "' as " & "Name_Domain"
                dbObj._StrSql &= " union "
            Next
            dbObj._StrSql = dbObj._StrSql.Remove(dbObj._StrSql.Length - Len(" union "), Len(" union "))
            dbObj._StrSql &= " ) as Domain_Rank on "
            dbObj._StrSql &= "Domain_Rank.Id_Domain"
            dbObj._StrSql &= "=coalesce(Tb69.Rank,-1)"
            dbObj._StrSql &= " left outer join ( "
            Dim dtMostanadBazneshastegi As New ClsDomain(ClsGlobal._Enum._MostanadBazneshastegi, False)
            For Each dr As DataRow In dtMostanadBazneshastegi.Rows
                dbObj._StrSql &= " Select " & CStr(dr("Id_Domain")) & " as Id_Domain"
                ' Unlike the other three lookups, single quotes in these names are removed rather
                ' than doubled, so the displayed name appears without them.
                dbObj._StrSql &= ",N'" & dr("Name_Domain").ToString.Replace("'", String.Empty) & "' as " & "Name_Domain"
                dbObj._StrSql &= " union "
            Next
            dbObj._StrSql = dbObj._StrSql.Remove(dbObj._StrSql.Length - Len(" union "), Len(" union "))
            dbObj._StrSql &= " ) as Domain_MostanadBazneshastegi on "
            dbObj._StrSql &= "Domain_MostanadBazneshastegi.Id_Domain"
            ' The MostanadBazneshastegi lookup is joined on Tb69.MsBargharari. This is the last
            ' piece of SQL text before the query runs.
            dbObj._StrSql &= "=coalesce(Tb69.MsBargharari,-1)"
            ' Runs the SQL with the collected parameter lists. The result comes back as the
            ' export view type.
            Return dbObj._ReadData(New ClsTbH580ExportView, ClsGlobal._TypeDataBase.None, "", False)
        Catch ex As Exception
            ' On failure the caller still gets a non-null ClsTbH580ExportView, just an empty one,
            ' so the error is visible only through this message box.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbH580ExportView
        End Try
    End Function


End Class
