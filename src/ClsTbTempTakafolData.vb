' Serves both as an in-memory DataTable for Tb79 rows and as a shared catalogue that translates
' each column's logical name into its physical column code, a display caption and a maximum
' length. The constructor builds thirteen columns named by the logical-name constants. The shared
' functions look up those same names and assemble SQL column lists for inserts and selects,
' optionally wrapping columns in DecryptByPassPhrase and adding ten single-character columns cut
' from the code column. The logical-name constants tie the DataTable columns, the SQL aliases and
' every lookup together, so renaming one changes all of them. InfoTable carries one row's values
' plus per-field update flags.
Partial Public Class ClsTbTempTakafolData
    Inherits DataTable


    ''' <summary>
    ''' Used twice: as the DataTable's TableName, and as the qualifier in front of column names in
    ''' the SQL fragments built by _GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Tb79"

    ''' <summary>
    ''' Logical column names. They name the DataTable columns, serve as SQL aliases in the select
    ''' lists, and are the keys accepted by every lookup function below.
    ''' </summary>
    Public Const _Name_TbTempTakafol As String = "Name_TbTempTakafol"
    Public Const _Family_TbTempTakafol As String = "Family_TbTempTakafol"
    Public Const _NFather_TbTempTakafol As String = "NFather_TbTempTakafol"
    Public Const _Code_TbTempTakafol As String = "Code_TbTempTakafol"
    Public Const _DtBorn_TbTempTakafol As String = "DtBorn_TbTempTakafol"
    Public Const _Nesbat_TbTempTakafol As String = "Nesbat_TbTempTakafol"
    Public Const _Jensiat_TbTempTakafol As String = "Jensiat_TbTempTakafol"
    Public Const _OccupationState_TbTempTakafol As String = "OccupationState_TbTempTakafol"
    Public Const _Status_Taahol_TbTempTakafol As String = "Status_Taahol_TbTempTakafol"
    Public Const _CodePrs_TbTempTakafol As String = "CodePrs_TbTempTakafol"
    Public Const _ID_TbTempTakafol As String = "ID_TbTempTakafol"
    Public Const _DeadAlive_TbTempTakafol As String = "DeadAlive_TbTempTakafol"
    Public Const _Lawful_TbTempTakafol As String = "Lawful_TbTempTakafol"

    ''' <summary>
    ''' Physical column codes as they appear in Tb79. Each pairs with the logical name of the same
    ''' suffix, and _AddColumns and the Source cases of _GetSqlCommand rely on that pairing.
    ''' </summary>
    Public Const _Col_Name_TbTempTakafol As String = "Col030"
    Public Const _Col_Family_TbTempTakafol As String = "Col016"
    Public Const _Col_NFather_TbTempTakafol As String = "Col017"
    Public Const _Col_Code_TbTempTakafol As String = "Col018"
    Public Const _Col_DtBorn_TbTempTakafol As String = "Col019"
    Public Const _Col_Nesbat_TbTempTakafol As String = "Col020"
    Public Const _Col_Jensiat_TbTempTakafol As String = "Col021"
    Public Const _Col_OccupationState_TbTempTakafol As String = "Col022"
    Public Const _Col_Status_Taahol_TbTempTakafol As String = "Col023"
    Public Const _Col_CodePrs_TbTempTakafol As String = "Col024"
    Public Const _Col_ID_TbTempTakafol As String = "Col025"
    Public Const _Col_DeadAlive_TbTempTakafol As String = "Col500"
    Public Const _Col_Lawful_TbTempTakafol As String = "Col501"


    ''' <summary>
    ''' Creating an instance always yields a table whose name and columns are already set, so
    ''' callers can add rows right away.
    ''' </summary>
    Public Sub New()


        ' This is the only call the class itself makes to _BuildTable. The method is public, and
        ' calling it again on the same instance makes Columns.Add throw DuplicateNameException,
        ' because the names are already present.
        _BuildTable()


    End Sub

    ''' <summary>
    ''' Defines the schema as thirteen columns, one per logical name. Columns.Add with only a name
    ''' creates a String column, so numeric values such as ID or Nesbat are held as text here.
    ''' </summary>
    Public Sub _BuildTable()

        With Me
            ' Setting TableName to the Tb79 name keeps this DataTable's name the same as the
            ' prefix used in the generated SQL.
            .TableName = _TablesName
            ' The column order set here is the DataTable's column order. It differs from the
            ' select lists, which put ID first, so map by column name rather than by index.
            .Columns.Add(_Name_TbTempTakafol)
            .Columns.Add(_Family_TbTempTakafol)
            .Columns.Add(_NFather_TbTempTakafol)
            .Columns.Add(_Code_TbTempTakafol)
            .Columns.Add(_DtBorn_TbTempTakafol)
            .Columns.Add(_Nesbat_TbTempTakafol)
            .Columns.Add(_Jensiat_TbTempTakafol)
            .Columns.Add(_OccupationState_TbTempTakafol)
            .Columns.Add(_Status_Taahol_TbTempTakafol)
            .Columns.Add(_CodePrs_TbTempTakafol)
            .Columns.Add(_ID_TbTempTakafol)
            .Columns.Add(_DeadAlive_TbTempTakafol)
            .Columns.Add(_Lawful_TbTempTakafol)
        End With

    End Sub

    ''' <summary>
    ''' Maps a logical name to its physical column code, for example "Name_TbTempTakafol" gives
    ''' "Col030". The match is exact and case-sensitive, and the first matching Case wins.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        ' The input is compared unchanged. Unlike _GetStringName, no normalisation is applied, so
        ' the caller must pass the constant's exact text.
        Select Case _str
            Case _Code_TbTempTakafol
                Return _Col_Code_TbTempTakafol
            Case _CodePrs_TbTempTakafol
                Return _Col_CodePrs_TbTempTakafol

            Case _OccupationState_TbTempTakafol
                Return _Col_OccupationState_TbTempTakafol
            Case _Status_Taahol_TbTempTakafol
                Return _Col_Status_Taahol_TbTempTakafol

            Case _DtBorn_TbTempTakafol
                Return _Col_DtBorn_TbTempTakafol


            Case _Family_TbTempTakafol
                Return _Col_Family_TbTempTakafol
            Case _DeadAlive_TbTempTakafol
                Return _Col_DeadAlive_TbTempTakafol
            Case _Lawful_TbTempTakafol
                Return _Col_Lawful_TbTempTakafol


            Case _CodePrs_TbTempTakafol
                Return _Col_CodePrs_TbTempTakafol
            Case _ID_TbTempTakafol
                Return _Col_ID_TbTempTakafol
            Case _Jensiat_TbTempTakafol
                Return _Col_Jensiat_TbTempTakafol
            Case _Name_TbTempTakafol
                Return _Col_Name_TbTempTakafol
            Case _Nesbat_TbTempTakafol
                Return _Col_Nesbat_TbTempTakafol
            Case _NFather_TbTempTakafol
                Return _Col_NFather_TbTempTakafol
            Case _DeadAlive_TbTempTakafol
                Return _Col_DeadAlive_TbTempTakafol
            Case _Lawful_TbTempTakafol
                Return _Col_Lawful_TbTempTakafol


            ' Unknown names, including Nothing and the empty string, return Nothing rather than
            ' throwing, so callers must check the result before building SQL with it.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Works in both directions. A logical name returns its display caption, and a display caption
    ''' returns its logical name. Anything else returns Nothing, including ID_TbTempTakafol, which
    ''' has no caption.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _str As String) As String
        ' Starts empty and is filled by exactly one matching branch. The Case Else returns early,
        ' so the empty value never reaches the final return.
        Dim _St As String = String.Empty


        ' The input goes through the same ClsGlobal._FixFarsi_Hokm call as every caption literal
        ' below. This lets captions typed or stored in a different form still compare equal to the
        ' literals.
        _str = ClsGlobal._FixFarsi_Hokm(_str)

        Select Case _str

            ' The logical-name branches are tested first. A logical name therefore always yields
            ' its caption, even if some caption happened to equal a logical name.
            Case _Code_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("کدملی")
            Case _OccupationState_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("وضعیت اشتغال")
            Case _Status_Taahol_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("وضعیت تاهل")
            Case _DtBorn_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("تاریخ تولد")
            Case _Family_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("نام خانوادگی")
            Case _Jensiat_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("جنسیت")
            Case _Name_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("نام")
            Case _Nesbat_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("نسبت")
            Case _NFather_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("نام پدر")
            Case _CodePrs_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("کد پرسنلی سرپرست")
            Case _DeadAlive_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("زنده")
            Case _Lawful_TbTempTakafol
                _St = ClsGlobal._FixFarsi_Hokm("مجاز")


            ' Reverse direction: each caption literal is passed through _FixFarsi_Hokm before
            ' comparison so it matches the normalised input. The result is a logical-name
            ' constant.
            Case ClsGlobal._FixFarsi_Hokm("کدملی")
                _St = _Code_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("وضعیت اشتغال")
                _St = _OccupationState_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("وضعیت تاهل")
                _St = _Status_Taahol_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("تاریخ تولد")
                _St = _DtBorn_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("نام خانوادگی")
                _St = _Family_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("جنسیت")
                _St = _Jensiat_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("نام")
                _St = _Name_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("نسبت")
                _St = _Nesbat_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("نام پدر")
                _St = _NFather_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("کد پرسنلی سرپرست")
                _St = _CodePrs_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("زنده")
                _St = _DeadAlive_TbTempTakafol
            Case ClsGlobal._FixFarsi_Hokm("مجاز")
                _St = _Lawful_TbTempTakafol


            ' An unknown input skips the final _FixFarsi_Hokm call entirely and returns Nothing.
            Case Else
                Return Nothing
        End Select
        ' Both directions pass their result through _FixFarsi_Hokm once more. A returned logical
        ' name has therefore also been through that call before it reaches the caller.
        Return ClsGlobal._FixFarsi_Hokm(_St)
    End Function

    ''' <summary>
    ''' Returns a fixed length limit for a logical name, such as 100 for Name_TbTempTakafol or 1 for
    ''' DeadAlive_TbTempTakafol. Like _AddColumns, the match is exact and unnormalised.
    ''' </summary>
    Public Shared Function _GetMaxLength(ByVal _str As String) As Int32
        Select Case _str

            Case _Code_TbTempTakafol
                Return 50
            Case _OccupationState_TbTempTakafol
                Return 3
            Case _Status_Taahol_TbTempTakafol
                Return 3
            Case _DtBorn_TbTempTakafol
                Return 50
            Case _Family_TbTempTakafol
                Return 100
            Case _CodePrs_TbTempTakafol
                Return 50
            Case _ID_TbTempTakafol
                Return 18
            Case _Jensiat_TbTempTakafol
                Return 2
            Case _Name_TbTempTakafol
                Return 100
            Case _Nesbat_TbTempTakafol
                Return 3
            Case _NFather_TbTempTakafol
                Return 100
            Case _DeadAlive_TbTempTakafol
                Return 1
            Case _Lawful_TbTempTakafol
                Return 1

            ' Unknown names yield 0 rather than an error. A caller that treats the result as a
            ' limit would then accept no characters for an unrecognised column.
            Case Else
                Return 0
        End Select

    End Function

    'Select , Insert
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return, Optional ByVal _Print As Boolean = True) As String
        ' The list is built by appending fragments. A value of _Var_Type_Value_Return_Select that
        ' matches no Case returns this empty string.
        Dim _Str As String = String.Empty

        ' Each Case produces a comma-separated column list with no SELECT, INSERT or FROM keyword.
        ' The caller adds those, and the list has no trailing comma.
        Select Case _Var_Type_Value_Return_Select

            ' Physical columns for an INSERT column list. ID (Col025) is left out, so this list
            ' has twelve entries while the select lists have thirteen, and SQL pairs the supplied
            ' values with these columns by position.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _Str &= _Col_Name_TbTempTakafol & ","
                _Str &= _Col_Family_TbTempTakafol & ","
                _Str &= _Col_NFather_TbTempTakafol & ","
                _Str &= _Col_Code_TbTempTakafol & ","
                _Str &= _Col_DtBorn_TbTempTakafol & ","
                _Str &= _Col_Nesbat_TbTempTakafol & ","
                _Str &= _Col_Jensiat_TbTempTakafol & ","
                _Str &= _Col_OccupationState_TbTempTakafol & ","
                _Str &= _Col_Status_Taahol_TbTempTakafol & ","
                _Str &= _Col_CodePrs_TbTempTakafol & ","
                _Str &= _Col_DeadAlive_TbTempTakafol & ","
                ' The last entry has no trailing comma. Any column appended after it must add a
                ' leading comma.
                _Str &= _Col_Lawful_TbTempTakafol


            ' Plain logical names with ID first, for selecting from a source whose columns already
            ' carry the logical names.
            Case ClsGlobal._Type_Value_Return._Select_Header

                _Str &= _ID_TbTempTakafol & ","
                _Str &= _Name_TbTempTakafol & ","
                _Str &= _Family_TbTempTakafol & ","
                _Str &= _NFather_TbTempTakafol & ","
                _Str &= _Code_TbTempTakafol & ","
                _Str &= _DtBorn_TbTempTakafol & ","
                _Str &= _Nesbat_TbTempTakafol & ","
                _Str &= _Jensiat_TbTempTakafol & ","
                _Str &= _OccupationState_TbTempTakafol & ","
                _Str &= _Status_Taahol_TbTempTakafol & ","
                _Str &= _CodePrs_TbTempTakafol & ","
                _Str &= _DeadAlive_TbTempTakafol & ","
                _Str &= _Lawful_TbTempTakafol


            ' Same list as _Select_Header, but each logical name is qualified with Tb79 and passed
            ' to ClsGlobal._GetString_DecryptByPassPhrase. ID is left outside that call.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                ' ID is the only column emitted as a bare qualified name in this list.
                _Str &= _TablesName & "." & _ID_TbTempTakafol & ","
                ' Every call here uses the same argument pattern: the qualified column, the
                ' logical name, _Select_Hedear, and the same trailing flags. Only the first two
                ' arguments change from column to column.
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Name_TbTempTakafol, _Name_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Family_TbTempTakafol, _Family_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _NFather_TbTempTakafol, _NFather_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbTempTakafol, _Code_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtBorn_TbTempTakafol, _DtBorn_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Nesbat_TbTempTakafol, _Nesbat_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Jensiat_TbTempTakafol, _Jensiat_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _OccupationState_TbTempTakafol, _OccupationState_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Status_Taahol_TbTempTakafol, _Status_Taahol_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CodePrs_TbTempTakafol, _CodePrs_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DeadAlive_TbTempTakafol, _DeadAlive_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Lawful_TbTempTakafol, _Lawful_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Physical column codes in select order, with ID first and no table prefix or aliases.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Str &= _Col_ID_TbTempTakafol & ","
                _Str &= _Col_Name_TbTempTakafol & ","
                _Str &= _Col_Family_TbTempTakafol & ","
                _Str &= _Col_NFather_TbTempTakafol & ","
                _Str &= _Col_Code_TbTempTakafol & ","
                _Str &= _Col_DtBorn_TbTempTakafol & ","
                _Str &= _Col_Nesbat_TbTempTakafol & ","
                _Str &= _Col_Jensiat_TbTempTakafol & ","
                _Str &= _Col_OccupationState_TbTempTakafol & ","
                _Str &= _Col_Status_Taahol_TbTempTakafol & ","
                _Str &= _Col_CodePrs_TbTempTakafol & ","
                _Str &= _Col_DeadAlive_TbTempTakafol & ","
                _Str &= _Col_Lawful_TbTempTakafol

            ' Selects the physical columns of Tb79 aliased back to the logical names, for example
            ' "Tb79.Col025 as ID_TbTempTakafol". The result set then lines up with the DataTable's
            ' column names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Str &= _TablesName & "." & _Col_ID_TbTempTakafol & " as " & _ID_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_Name_TbTempTakafol & " as " & _Name_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_Family_TbTempTakafol & " as " & _Family_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_NFather_TbTempTakafol & " as " & _NFather_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_Code_TbTempTakafol & " as " & _Code_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_DtBorn_TbTempTakafol & " as " & _DtBorn_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_Nesbat_TbTempTakafol & " as " & _Nesbat_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_Jensiat_TbTempTakafol & " as " & _Jensiat_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_OccupationState_TbTempTakafol & " as " & _OccupationState_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_Status_Taahol_TbTempTakafol & " as " & _Status_Taahol_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_CodePrs_TbTempTakafol & " as " & _CodePrs_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_DeadAlive_TbTempTakafol & " as " & _DeadAlive_TbTempTakafol & ","
                _Str &= _TablesName & "." & _Col_Lawful_TbTempTakafol & " as " & _Lawful_TbTempTakafol


                ' When _Print is set, which is the default, ten extra columns C1 to C10 are
                ' appended. They hold the last ten characters of the code column, one character
                ' each.
                If _Print Then
                    ' For step i_1 the start is len(code) - (10 - i_1). C1 starts at len-9 and C10
                    ' at len, the last character. With a 10-character code, C1 through C10 are
                    ' positions 1 to 10.
                    For i_1 As Integer = 1 To 10
                        ' Each fragment begins with its own comma because it follows the Lawful
                        ' alias, which ends without one.
                        _Str &= ", SUBSTRING(" & _TablesName & "." & _Col_Code_TbTempTakafol
                        ' With an 8-character code, C1 and C2 start at -1 and 0. T-SQL SUBSTRING
                        ' returns an empty string for those, so shorter codes leave the leading C
                        ' columns empty and the characters stay right-aligned in C10.
                        _Str &= ", len(" & _TablesName & "." & _Col_Code_TbTempTakafol & ") - " & (10 - i_1)
                        _Str &= ",1) as C" & i_1
                    Next
                End If


            ' Same aliasing as _Select_Source_By_Caption, but every column except ID is decrypted
            ' through ClsGlobal._GetString_DecryptByPassPhrase using its physical column code.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                ' ID is selected without decryption, as in the other decrypt variant.
                _Str &= _TablesName & "." & _Col_ID_TbTempTakafol & " as " & _ID_TbTempTakafol & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Name_TbTempTakafol, _Name_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Family_TbTempTakafol, _Family_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_NFather_TbTempTakafol, _NFather_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbTempTakafol, _Code_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtBorn_TbTempTakafol, _DtBorn_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Nesbat_TbTempTakafol, _Nesbat_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Jensiat_TbTempTakafol, _Jensiat_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_OccupationState_TbTempTakafol, _OccupationState_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Status_Taahol_TbTempTakafol, _Status_Taahol_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_CodePrs_TbTempTakafol, _CodePrs_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DeadAlive_TbTempTakafol, _DeadAlive_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Lawful_TbTempTakafol, _Lawful_TbTempTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


                ' The print columns repeat the C1 to C10 slicing. Here the code column is first
                ' decrypted with DecryptByPassPhrase using ClsDataBase._Keys and converted to
                ' nvarchar(MAX), so the characters come from the plain text rather than the stored
                ' bytes.
                If _Print Then
                    For i_1 As Integer = 1 To 10
                        ' The same decrypt-and-convert expression appears twice: once as the
                        ' SUBSTRING source and once inside len(). Both copies must change
                        ' together, or the start position will be computed from a different value
                        ' than the one sliced.
                        _Str &= ", SUBSTRING(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                                                _TablesName & "." & _Col_Code_TbTempTakafol & ")), len(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _TablesName & "." & _Col_Code_TbTempTakafol & "))) - " & (10 - i_1)
                        _Str &= ",1) as C" & i_1
                    Next
                End If

        End Select

        ' The result is only a fragment. Apart from the fixed table name, the text comes from
        ' constants and the key from ClsDataBase._Keys.
        Return _Str
    End Function

#Region "Class"

    ''' <summary>
    ''' Holds one row's values as typed public fields. Each field is paired with a flag recording
    ''' whether it has been updated, and a new instance starts with every flag at _No.
    ''' </summary>
    Public Class InfoTable


        Public Sub New()

        End Sub

        ''' <summary>
        ''' String fields default to String.Empty rather than Nothing, so concatenating or comparing
        ''' them never meets a null reference.
        ''' </summary>
        Public _Name_TbTempTakafol As String = String.Empty
        Public _Family_TbTempTakafol As String = String.Empty
        Public _NFather_TbTempTakafol As String = String.Empty
        Public _Code_TbTempTakafol As String = String.Empty
        Public _DtBorn_TbTempTakafol As String = String.Empty
        ''' <summary>
        ''' Coded values such as Nesbat, Jensiat, OccupationState and Status_Taahol are Int32 and
        ''' default to 0. Here 0 is also what an unset field holds, so it does not show whether the
        ''' field was filled.
        ''' </summary>
        Public _Nesbat_TbTempTakafol As Int32 = 0
        Public _Jensiat_TbTempTakafol As Int32 = 0
        Public _OccupationState_TbTempTakafol As Int32 = 0
        Public _Status_Taahol_TbTempTakafol As Int32 = 0
        ''' <summary>
        ''' CodePrs and ID are Int64, while the DataTable stores them as strings, so moving values
        ''' between the two needs conversion.
        ''' </summary>
        Public _CodePrs_TbTempTakafol As Int64 = 0
        Public _ID_TbTempTakafol As Int64 = 0
        Public _DeadAlive_TbTempTakafol As Int32 = 0
        Public _Lawful_TbTempTakafol As Int32 = 0


        ''' <summary>
        ''' Update flags default to ClsGlobal._Updated._No. Eleven fields have a flag; CodePrs and
        ''' ID have none.
        ''' </summary>
        Public _Update_Name_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Family_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NFather_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtBorn_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Nesbat_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Jensiat_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_OccupationState_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status_Taahol_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' DeadAlive and Lawful each have a flag like the other columns, and their values are
        ''' limited to length 1 by _GetMaxLength.
        ''' </summary>
        Public _Update_DeadAlive_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Lawful_TbTempTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class

#End Region


End Class
