' Removes and adds rows in Tb62 by building SQL text on a fresh ClsDataBase for each call and
' running it through that object's _ExecuteData, so no state is kept between calls. Rows are
' removed either by an exact Col694 value or, in the Transfer database, when their Col674 has no
' match in Tb22.Col170. Rows are added by copying Tb37 rows joined to Tb77 rows whose key pair is
' not yet present in Tb62. The delete-by-value and copy statements pick their target from
' ClsGlobal._Current_DataBase, while the Tb22 prune always targets Transfer at the given path.
Partial Public Class ClsTbHokmBazneshastegiConfirmedAccess


#Region "Delete"
    Public Function _Delete(ByVal Nserial As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean

        Dim _Var_ClsDataBase As New ClsDataBase
        With _Var_ClsDataBase
            ._StrSql = ._StrSql & " Delete From Tb62"
            ._StrSql = ._StrSql & " Where Col694=@Col694"
            ._lstParameterName.Add("@Col694")
            ._lstParameterValue.Add(Nserial)
            ' The target comes from the global current database: Network or Local_SqlExperss gives
            ' None, and any other value gives FromTemp.
            Return ._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath, False)
        End With
    End Function
#End Region
#Region "Update_Item"
    ''' <summary>
    ''' Appends to Tb62 each pairing of a Tb37 row with a Tb77 row where neither side's key pair is
    ''' already in Tb62. Because of that filter, running it again adds nothing for non-null pairs
    ''' that were copied before.
    ''' </summary>
    Public Function _Update_Item(Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Var_ClsDataBase As New ClsDataBase
        With _Var_ClsDataBase
            ._StrSql = " Insert into Tb62("
            ._StrSql = ._StrSql & "Col675,"
            ._StrSql = ._StrSql & "Col674,"
            ._StrSql = ._StrSql & "Col695,"
            ._StrSql = ._StrSql & "Col679,"
            ._StrSql = ._StrSql & "Col959,"
            ._StrSql = ._StrSql & "Col678,"
            ._StrSql = ._StrSql & "Col680,"
            ._StrSql = ._StrSql & "Col809,"
            ._StrSql = ._StrSql & "Col810,"
            ._StrSql = ._StrSql & "Col811,"
            ._StrSql = ._StrSql & "Col681"
            ._StrSql = ._StrSql & ")"
            ' Columns map by position, so both lists must stay in the same order: Col378 goes to
            ' Col675, Col381 to Col674, Col606 to Col695, and so on down to Col379, taken from the
            ' Tb77 side, into Col681.
            ._StrSql = ._StrSql & " Select "
            ._StrSql = ._StrSql & "Col378,"
            ._StrSql = ._StrSql & "Col381,"
            ._StrSql = ._StrSql & "Col606,"
            ._StrSql = ._StrSql & "Col604,"
            ._StrSql = ._StrSql & "Col962,"
            ._StrSql = ._StrSql & "Col605,"
            ._StrSql = ._StrSql & "Col603,"
            ._StrSql = ._StrSql & "Col803,"
            ._StrSql = ._StrSql & "Col804,"
            ._StrSql = ._StrSql & "Col805,"
            ._StrSql = ._StrSql & "Col379 From "
            ._StrSql = ._StrSql & " (  Select "
            ._StrSql = ._StrSql & "Col383,"
            ._StrSql = ._StrSql & "Col378,"
            ._StrSql = ._StrSql & "Col381,"
            ._StrSql = ._StrSql & "Col606,"
            ._StrSql = ._StrSql & "Col604,"
            ._StrSql = ._StrSql & "Col962,"
            ._StrSql = ._StrSql & "Col605,"
            ._StrSql = ._StrSql & "Col603,"
            ._StrSql = ._StrSql & "Col803,"
            ._StrSql = ._StrSql & "Col804,"
            ._StrSql = ._StrSql & "Col805 From "
            ._StrSql = ._StrSql & "Tb37"
            ._StrSql = ._StrSql & " where "
            ' The key is Col381 and Col606 joined as one nvarchar string with "|" between. For
            ' example, 12 and 3 become "12|3". It must match the key built from Tb62.Col674 and
            ' Col695 below.
            ._StrSql = ._StrSql & " convert(nvarchar(100),"
            ' If either column is null, the joined key is null under SQL Server's default null
            ' concatenation, so NOT IN is not true and that Tb37 row is left out.
            ._StrSql = ._StrSql & "Tb37.Col381)+ '|' + "
            ._StrSql = ._StrSql & " convert(nvarchar(100),"
            ._StrSql = ._StrSql & "Tb37.Col606) "
            ._StrSql = ._StrSql & " Not in ( "
            ._StrSql = ._StrSql & " Select "
            ._StrSql = ._StrSql & " convert(nvarchar(100),"
            ._StrSql = ._StrSql & "Tb62.Col674)+ '|' + "
            ._StrSql = ._StrSql & " convert(nvarchar(100),"
            ._StrSql = ._StrSql & "Tb62.Col695) From "
            ._StrSql = ._StrSql & "Tb62)"
            ._StrSql = ._StrSql & " ) as Tb37"
            ._StrSql = ._StrSql & " inner join "
            ._StrSql = ._StrSql & " ( Select "
            ._StrSql = ._StrSql & "Col383,"
            ._StrSql = ._StrSql & "Col1059,"
            ._StrSql = ._StrSql & "Col1061,"
            ._StrSql = ._StrSql & "Col377,"
            ._StrSql = ._StrSql & "Col380,"
            ._StrSql = ._StrSql & "Col379 From "
            ._StrSql = ._StrSql & "Tb77"
            ._StrSql = ._StrSql & " where "
            ' Only Tb77 rows whose Col377 is 86 take part; the number is written into the SQL text
            ' as a literal.
            ._StrSql = ._StrSql & "Tb77.Col377="
            ._StrSql = ._StrSql & CStr(86)
            ._StrSql = ._StrSql & " and "
            ._StrSql = ._StrSql & " convert(nvarchar(100),"
            ._StrSql = ._StrSql & "Tb77.Col1059)+ '|' + "
            ._StrSql = ._StrSql & " convert(nvarchar(100),"
            ._StrSql = ._StrSql & "Tb77.Col1061) "
            ._StrSql = ._StrSql & " Not in ( "
            ._StrSql = ._StrSql & " Select "
            ._StrSql = ._StrSql & " convert(nvarchar(100),"
            ._StrSql = ._StrSql & "Tb62.Col674)+ '|' + "
            ._StrSql = ._StrSql & " convert(nvarchar(100),"
            ._StrSql = ._StrSql & "Tb62.Col695) From "
            ._StrSql = ._StrSql & "Tb62)"
            ._StrSql = ._StrSql & " ) as Tb77"
            ' The inner join needs Col383 and both key columns to agree. A Tb37 row with no
            ' matching Tb77 row is not copied, and a Tb37 row matching two Tb77 rows yields two
            ' inserted rows.
            ._StrSql = ._StrSql & " on Tb37.Col383"
            ._StrSql = ._StrSql & " = Tb77.Col383"
            ._StrSql = ._StrSql & " and Tb37.Col381"
            ._StrSql = ._StrSql & " = Tb77.Col1059"
            ._StrSql = ._StrSql & " and Tb37.Col606"
            ._StrSql = ._StrSql & " = Tb77.Col1061"
            Return ._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath, False)
        End With
    End Function

#End Region
#Region "Delete_All_Transfer"
    ''' <summary>
    ''' Runs against the Transfer database at _strPath and deletes Tb62 rows whose Col674 is absent
    ''' from Tb22.Col170. If Tb22 is empty, every row goes; if Col170 holds any null, NOT IN is
    ''' never true and nothing is deleted.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None) As Boolean
        Dim _Var_ClsDataBase As New ClsDataBase
        With _Var_ClsDataBase
            ._StrSql = ._StrSql & " Delete From Tb62"
            ._StrSql = ._StrSql & " Where Col674"
            ._StrSql = ._StrSql & " not in ( Select Col170 From "
            ._StrSql = ._StrSql & "Tb22)"
            Return ._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
        End With
    End Function

#End Region
End Class
