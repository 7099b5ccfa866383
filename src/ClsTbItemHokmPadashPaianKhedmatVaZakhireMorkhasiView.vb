''' <summary>
''' Defines an in-memory DataTable for item rows of the table aliased Tb118, and the SQL select-list
''' fragment that produces the same columns from the database. The constructor builds the column set
''' once through _BuildTable. The shared string constants supply the column names to both the table
''' and the SQL text, so renaming a constant changes both sides together. _GetSqlCommand derives
''' five amount columns by multiplying FiNew by a Boolean flag, which splits each item's amount by
''' flag. The nested InfoTable carries one item's values, plus per-field update markers, between
''' callers.
''' </summary>
Public Class ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView
    Inherits DataTable

    ''' <summary>
    ''' Assigned as the DataTable's TableName; the SQL fragment hard-codes the same "Tb118." alias
    ''' as a literal rather than reading this constant.
    ''' </summary>
    Public Const _TablesName As String = "Tb118"


    Public Const _CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer As String = "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
    Public Const _Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The constant's name spells ID_TBUser but its value spells Id_TbUser; the value is what
    ''' reaches the table and the SQL, so refer to the constant rather than retyping the string.
    ''' </summary>
    Public Const _ID_TBUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' Col_Options and Col_Ghanon are selected without the Tb118 prefix, so they must resolve
    ''' unambiguously in the caller's FROM clause.
    ''' </summary>
    Public Const _Col_Options As String = "Col_Options"
    Public Const _Col_Ghanon As String = "Col_Ghanon"
    Public Const _Fi_Ghanon As String = "Fi_Ghanon"
    Public Const _Fi_Options As String = "Fi_Options"


    ''' <summary>
    ''' These three constants and the two Fi_ constants above name computed columns that exist only
    ''' in the query output; each holds FiNew when its matching flag is true and 0 otherwise.
    ''' </summary>
    Public Const _Fi_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Fi_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _Fi_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Fi_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _Fi_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Fi_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"


    Sub New()
        _BuildTable()
    End Sub

    Sub _BuildTable()

        TableName = _TablesName

        ' CodePardakht is Integer here while InfoTable stores it as Long, so any value copied back
        ' into this column must fit in the Integer range.
        Columns.Add(_CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Integer))
        Columns.Add(_SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(String))
        ' Empty-string defaults give a row created with NewRow "" rather than DBNull in the two
        ' text columns; the other columns still start as DBNull.
        Columns.Item(_SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).DefaultValue = ""

        Columns.Add(_FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Long))
        Columns.Add(_FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Long))

        Columns.Add(_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Double))
        Columns.Add(_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Double))

        ' These ID columns are added without a type, so they are String; code that reads them as
        ' numbers has to convert explicitly.
        Columns.Add(_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)

        Columns.Add(_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(String))
        Columns.Item(_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).DefaultValue = ""

        Columns.Add(_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Boolean))
        Columns.Add(_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Boolean))
        Columns.Add(_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Boolean))

        Columns.Add(_Col_Ghanon, GetType(Boolean))
        Columns.Add(_Col_Options, GetType(Boolean))
        Columns.Add(_ID_TBUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)


        ' Long matches the numeric(18,0) product from the SQL; a loaded value is either FiNew or
        ' 0.
        Columns.Add(_Fi_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Long))
        Columns.Add(_Fi_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Long))
        Columns.Add(_Fi_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(Long))

        Columns.Add(_Fi_Ghanon, GetType(Long))
        Columns.Add(_Fi_Options, GetType(Long))

    End Sub

    ''' <summary>
    ''' Returns only a comma-separated select list, with no SELECT keyword, no FROM and no trailing
    ''' comma after the last column. The caller must supply a FROM clause that aliases the table
    ''' Tb118 and in which FiNew, Col_Ghanon and Col_Options are unambiguous. The columns come out
    ''' in a different order than _BuildTable adds them, so a loader has to match them by name
    ''' rather than by position.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String

        Dim Sql As String = String.Empty

        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","
        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","
        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","

        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","
        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","

        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","
        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","

        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer & ","

        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","
        Sql += "Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._ID_TBUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","
        ' Coalesce with 'False' turns a null flag into false, so a missing flag reads as unchecked
        ' rather than as DBNull.
        Sql += "Coalesce(Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",'False') as " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","
        Sql += "Coalesce(Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",'False') as " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","
        Sql += "Coalesce(Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",'False') as " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","
        Sql += "Coalesce(" & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Col_Ghanon & ",'False') as " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Col_Ghanon & ","
        Sql += "Coalesce(" & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Col_Options & ",'False') as " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Col_Options & ","

        ' Multiplying the bit flag by FiNew selects the amount. A true flag with FiNew 1,250,000
        ' yields 1,250,000. A false or null flag yields 0, and a null FiNew also yields 0 through
        ' its own Coalesce.
        Sql += "convert(bit,Coalesce(Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",'False')) * "
        ' FiNew appears here without the Tb118 prefix, unlike in the plain column list above, so
        ' it depends on FiNew being unambiguous in the caller's FROM.
        Sql += "convert(numeric(18,0),Coalesce(" & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",0)) as " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Fi_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","

        Sql += "convert(bit,Coalesce(Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",'False')) * "
        Sql += "convert(numeric(18,0),Coalesce(" & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",0)) as " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Fi_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","

        Sql += "convert(bit,Coalesce(Tb118." & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",'False')) * "
        Sql += "convert(numeric(18,0),Coalesce(" & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",0)) as " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Fi_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","

        ' This uses the same bit-times-amount pattern, but Col_Ghanon and Col_Options drive it
        ' instead of the item's own flags, so Fi_Ghanon can differ from Fi_IsGhanon in the same
        ' row.
        Sql += "convert(bit,Coalesce(" & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Col_Ghanon & ",'False')) * "
        Sql += "convert(numeric(18,0),Coalesce(" & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",0)) as " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Fi_Ghanon & ","

        Sql += "convert(bit,Coalesce(" & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Col_Options & ",'False')) * "
        ' This is the last entry and has no trailing comma, so a column appended after it needs
        ' its own leading comma.
        Sql += "convert(numeric(18,0),Coalesce(" & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ",0)) as " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._Fi_Options


        Return Sql

    End Function

    ''' <summary>
    ''' A plain value holder for one item, not bound to the DataTable. Numeric fields start at 0,
    ''' text at empty and flags at False, so an unset field looks the same as a real zero.
    ''' </summary>
    Public Class InfoTable

        Public _CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long = 0

        Public _FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long = 0

        Public _ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Double = 0
        Public _ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Double = 0

        Public _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer As Long = 0

        Public _Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty

        Public _IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Boolean = False
        Public _IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Boolean = False
        Public _IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Boolean = False

        ''' <summary>
        ''' This field is Long, while the table column of the same name is untyped String, so moving
        ''' a value between the two needs a conversion.
        ''' </summary>
        Public _ID_TBUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long = 0

        'Updated
        Public _Update_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' Each marker, including the Sharh one above, defaults to _No. Markers exist only for the
        ''' text, score, amount and flag fields; the code, the IDs and the user ID have none.
        ''' </summary>
        Public _Update_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

End Class
