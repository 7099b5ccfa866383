''' <summary>
''' Maps two database tables onto DataTable subclasses and builds the SQL column lists used to read
''' and write them. Each table has two parallel sets of constants: logical names, which become the
''' DataTable columns, SQL aliases and lookup keys, and physical names, which are the stored column
''' identifiers. The shared lookups translate a logical name into its physical name, a caption or a
''' length limit, and return Nothing or 0 for names they do not cover. _GetSqlCommand combines these
''' constants into comma-separated fragments in plain, aliased or decrypting form, chosen by a mode
''' value. The nested InfoTable classes hold one row's values as public fields.
''' </summary>
Public Class ClsTbTakafolData

    Inherits DataTable


    ''' <summary>
    ''' Physical table name. It is used both as the DataTable's TableName and as the qualifier in
    ''' every SQL fragment below, so changing it changes all generated column references.
    ''' </summary>
    Public Const _TablesName As String = "Tb02"

#Region "Global Variable"

    ''' <summary>
    ''' Logical column names. The DataTable is built with these names, and the SQL aliases and the
    ''' string lookups (_AddColumns, _GetCaption, _GetMaxLength) match their argument against these
    ''' exact strings.
    ''' </summary>
    Public Const _Name_TbTakafol As String = "Name_TbTakafol"
    Public Const _Family_TbTakafol As String = "Family_TbTakafol"
    Public Const _NFather_TbTakafol As String = "NFather_TbTakafol"
    Public Const _Code_TbTakafol As String = "Code_TbTakafol"
    Public Const _DtBorn_TbTakafol As String = "DtBorn_TbTakafol"
    Public Const _Nesbat_TbTakafol As String = "Nesbat_TbTakafol"
    Public Const _Jensiat_TbTakafol As String = "Jensiat_TbTakafol"
    Public Const _OccupationState_TbTakafol As String = "OccupationState_TbTakafol"
    Public Const _Status_Taahol_TbTakafol As String = "Status_Taahol_TbTakafol"


    ''' <summary>
    ''' Logical names of the key, log, user, transfer and timestamp columns. They are columns of the
    ''' DataTable and of the select lists, but _GetCaption gives none of them a caption.
    ''' </summary>
    Public Const _Id_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbTakafol As String = "ID_TbTakafol"
    Public Const _ID_Log_TbTakafol As String = "ID_Log_TbTakafol"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbTakafol_Transfer As String = "ID_TbTakafol_Transfer"
    Public Const _DateModified_TbTakafol As String = "DateModified_TbTakafol"

#End Region

#Region "Private Variable"
    ''' <summary>
    ''' Physical column names, each paired with the logical constant of the same suffix. Because of
    ''' this pairing, _AddColumns and _GetSqlCommand only work if each Col value stays matched to
    ''' the right logical name.
    ''' </summary>
    Public Const _Col_Name_TbTakafol As String = "Col030"
    Public Const _Col_Family_TbTakafol As String = "Col016"
    Public Const _Col_NFather_TbTakafol As String = "Col017"
    Public Const _Col_Code_TbTakafol As String = "Col018"
    Public Const _Col_DtBorn_TbTakafol As String = "Col019"
    Public Const _Col_Nesbat_TbTakafol As String = "Col020"
    Public Const _Col_Jensiat_TbTakafol As String = "Col021"
    Public Const _Col_OccupationState_TbTakafol As String = "Col022"
    Public Const _Col_Status_Taahol_TbTakafol As String = "Col023"

    Public Const _Col_Id_TbPrs As String = "Col024"
    Public Const _Col_ID_TbTakafol As String = "Col025"
    Public Const _Col_ID_Log_TbTakafol As String = "Col026"
    Public Const _Col_ID_TbUser As String = "Col027"
    Public Const _Col_ID_TbTakafol_Transfer As String = "Col028"
    Public Const _Col_DateModified_TbTakafol As String = "Col029"
#End Region

#Region "Constructor"

    Sub New()

        ' Builds the columns on construction, so a new instance already has all fifteen logical
        ' columns before any rows are added.
        _BuildTable()

    End Sub

#End Region

#Region "Function"

    ''' <summary>
    ''' Sets the table name and adds one column per logical name. No type is given, so each column
    ''' uses DataColumn's default String type. Calling this a second time on the same instance
    ''' throws DuplicateNameException, because the column names already exist.
    ''' </summary>
    Public Sub _BuildTable()

        Me.TableName = _TablesName

        ' The columns are added in this order, so positional access to the table follows this
        ' order. It is not the insert order used in _GetSqlCommand.
        Me.Columns.Add(_Name_TbTakafol)

        Me.Columns.Add(_Family_TbTakafol)
        Me.Columns.Add(_NFather_TbTakafol)
        Me.Columns.Add(_Code_TbTakafol)
        Me.Columns.Add(_DtBorn_TbTakafol)
        Me.Columns.Add(_Nesbat_TbTakafol)
        Me.Columns.Add(_Jensiat_TbTakafol)
        Me.Columns.Add(_OccupationState_TbTakafol)
        Me.Columns.Add(_Status_Taahol_TbTakafol)
        Me.Columns.Add(_Id_TbPrs)
        Me.Columns.Add(_ID_TbTakafol)
        Me.Columns.Add(_ID_Log_TbTakafol)
        Me.Columns.Add(_ID_TbUser)
        Me.Columns.Add(_ID_TbTakafol_Transfer)
        Me.Columns.Add(_DateModified_TbTakafol)


    End Sub

    ''' <summary>
    ''' Returns a single column for the enum member passed in. With index 0 it returns a "physical
    ''' as logical" alias; with any other index it returns the bare physical name. For example, the
    ''' Code member gives "Col018 as Code_TbTakafol" for index 0 and "Col018" otherwise.
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Str As ClsGlobal._Columns_TbTakafol, Optional ByVal _Var_Index As Integer = 0) As String

        ' The index-0 branch uses string literals instead of the constants, so a renamed physical
        ' or logical constant must also be changed here to keep both branches the same.
        If _Var_Index = 0 Then
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbTakafol._Code_TbTakafol : Return "Col018 as Code_TbTakafol"
                Case ClsGlobal._Columns_TbTakafol._OccupationState_TbTakafol : Return "Col022 as OccupationState_TbTakafol"
                Case ClsGlobal._Columns_TbTakafol._Status_Taahol_TbTakafol : Return "Col023 as Status_Taahol_TbTakafol"
                Case ClsGlobal._Columns_TbTakafol._DtBorn_TbTakafol : Return "Col019 as DtBorn_TbTakafol"
                Case ClsGlobal._Columns_TbTakafol._Family_TbTakafol : Return "Col016 as Family_TbTakafol"
                Case ClsGlobal._Columns_TbTakafol._Jensiat_TbTakafol : Return "Col021 as Jensiat_TbTakafol"
                Case ClsGlobal._Columns_TbTakafol._Name_TbTakafol : Return "Col030 as Name_TbTakafol"
                Case ClsGlobal._Columns_TbTakafol._Nesbat_TbTakafol : Return "Col020 as Nesbat_TbTakafol"
                Case ClsGlobal._Columns_TbTakafol._NFather_TbTakafol : Return "Col017 as NFather_TbTakafol"

                Case ClsGlobal._Columns_TbTakafol._ID_Log_TbTakafol : Return "Col026 as ID_Log_TbTakafol"
                Case ClsGlobal._Columns_TbTakafol._DateModified_TbTakafol : Return "Col029 as DateModified_TbTakafol"
            End Select
        Else

            ' The branch for a non-zero index covers the same eleven enum members as the index-0
            ' branch.
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbTakafol._Code_TbTakafol : Return _Col_Code_TbTakafol
                Case ClsGlobal._Columns_TbTakafol._OccupationState_TbTakafol : Return _Col_OccupationState_TbTakafol
                Case ClsGlobal._Columns_TbTakafol._Status_Taahol_TbTakafol : Return _Col_Status_Taahol_TbTakafol
                Case ClsGlobal._Columns_TbTakafol._DtBorn_TbTakafol : Return _Col_DtBorn_TbTakafol
                Case ClsGlobal._Columns_TbTakafol._Family_TbTakafol : Return _Col_Family_TbTakafol
                Case ClsGlobal._Columns_TbTakafol._Jensiat_TbTakafol : Return _Col_Jensiat_TbTakafol
                Case ClsGlobal._Columns_TbTakafol._Name_TbTakafol : Return _Col_Name_TbTakafol
                Case ClsGlobal._Columns_TbTakafol._Nesbat_TbTakafol : Return _Col_Nesbat_TbTakafol
                Case ClsGlobal._Columns_TbTakafol._NFather_TbTakafol : Return _Col_NFather_TbTakafol

                Case ClsGlobal._Columns_TbTakafol._ID_Log_TbTakafol : Return _Col_ID_Log_TbTakafol
                Case ClsGlobal._Columns_TbTakafol._DateModified_TbTakafol : Return _Col_DateModified_TbTakafol
            End Select
        End If

        ' Reached for any enum member not listed in the branch taken, such as the person, user,
        ' key and transfer IDs. Callers therefore get Nothing, not an empty string.
        Return Nothing

    End Function

    ''' <summary>
    ''' Translates a logical column name into its physical name. All fifteen logical names are
    ''' covered; any other string, including Nothing, falls through to the final Nothing.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String

        Select Case _str

            Case _Code_TbTakafol : Return _Col_Code_TbTakafol
            Case _OccupationState_TbTakafol : Return _Col_OccupationState_TbTakafol
            Case _Status_Taahol_TbTakafol : Return _Col_Status_Taahol_TbTakafol
            Case _DtBorn_TbTakafol : Return _Col_DtBorn_TbTakafol
            Case _Family_TbTakafol : Return _Col_Family_TbTakafol
            Case _Id_TbPrs : Return _Col_Id_TbPrs
            Case _ID_TbTakafol : Return _Col_ID_TbTakafol
            Case _Jensiat_TbTakafol : Return _Col_Jensiat_TbTakafol
            Case _Name_TbTakafol : Return _Col_Name_TbTakafol
            Case _Nesbat_TbTakafol : Return _Col_Nesbat_TbTakafol
            Case _NFather_TbTakafol : Return _Col_NFather_TbTakafol

            Case _ID_TbUser : Return _Col_ID_TbUser
            Case _ID_TbTakafol_Transfer : Return _Col_ID_TbTakafol_Transfer

            Case _ID_Log_TbTakafol : Return _Col_ID_Log_TbTakafol
            Case _DateModified_TbTakafol : Return _Col_DateModified_TbTakafol

        End Select
        Return Nothing

    End Function

    ''' <summary>
    ''' Returns a fixed display caption for the nine personal-data columns only. Every ID column and
    ''' the modified-date column return Nothing, so callers that label grid columns from this must
    ''' handle a missing caption.
    ''' </summary>
    Public Shared Function _GetCaption(ByVal _str As String) As String

        Select Case _str

            Case _Code_TbTakafol : Return "کدملی"
            Case _OccupationState_TbTakafol : Return "وضعیت اشتغال"
            Case _Status_Taahol_TbTakafol : Return "وضعیت تاهل"
            Case _DtBorn_TbTakafol : Return "تاریخ تولد"
            Case _Family_TbTakafol : Return "نام خانوادگی"
            Case _Jensiat_TbTakafol : Return "جنسیت"
            Case _Name_TbTakafol : Return "نام"
            Case _Nesbat_TbTakafol : Return "نسبت"
            Case _NFather_TbTakafol : Return "نام پدر"
        End Select

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns the maximum character length for a logical column, or 0 for any name it does not
    ''' know. A 0 result cannot be told apart from a column that is meant to have no limit.
    ''' </summary>
    Public Shared Function _GetMaxLength(ByVal _str As String) As Integer

        Select Case _str

            Case _Code_TbTakafol : Return 10
            Case _OccupationState_TbTakafol : Return 3
            Case _Status_Taahol_TbTakafol : Return 3
            Case _DtBorn_TbTakafol : Return 10
            Case _Family_TbTakafol : Return 50
            ' The ID columns allow 18 digits, and every 18-digit number fits in the Long fields of
            ' InfoTable.
            Case _Id_TbPrs : Return 18
            Case _ID_TbTakafol : Return 18
            Case _Jensiat_TbTakafol : Return 2
            Case _Name_TbTakafol : Return 50
            Case _Nesbat_TbTakafol : Return 3
            Case _NFather_TbTakafol : Return 50


            Case _ID_TbUser : Return 18
            Case _ID_TbTakafol_Transfer : Return 18
            Case _ID_Log_TbTakafol : Return 18
            Case _DateModified_TbTakafol : Return 10
        End Select

        Return 0

    End Function

    ''' <summary>
    ''' Builds a comma-separated column list, without a trailing comma, for the requested mode.
    ''' _Print only has an effect in the three select modes that append the C1 to C10 columns. A
    ''' mode not handled below returns String.Empty.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return,
                                          Optional ByVal _Print As Boolean = False) As String

        Dim _Select As String = String.Empty


        Select Case _Var_Type_Value_Return_Select

            ' Column list for an INSERT. It has thirteen physical columns and leaves out
            ' ID_TbTakafol and ID_TbTakafol_Transfer. ID_TbUser comes before Id_TbPrs, so any
            ' VALUES list built for it must use this exact order.
            Case Is = ClsGlobal._Type_Value_Return._Insert_Header


                _Select += _Col_Name_TbTakafol & ","
                _Select += _Col_Family_TbTakafol & ","
                _Select += _Col_NFather_TbTakafol & ","
                _Select += _Col_Code_TbTakafol & ","
                _Select += _Col_DtBorn_TbTakafol & ","
                _Select += _Col_Nesbat_TbTakafol & ","
                _Select += _Col_Jensiat_TbTakafol & ","
                _Select += _Col_OccupationState_TbTakafol & ","
                _Select += _Col_Status_Taahol_TbTakafol & ","

                _Select += _Col_ID_TbUser & ","
                _Select += _Col_Id_TbPrs & ","

                _Select += _Col_ID_Log_TbTakafol & ","

                _Select += _Col_DateModified_TbTakafol

            ' Qualifies the logical names with Tb02. This resolves only where Tb02 names a row
            ' source whose columns already carry those names, for example a derived table built
            ' from the _Select_Source_By_Caption list and aliased as Tb02.
            Case Is = ClsGlobal._Type_Value_Return._Select_Header

                _Select += _TablesName & "." & _Name_TbTakafol & ","
                _Select += _TablesName & "." & _Family_TbTakafol & ","
                _Select += _TablesName & "." & _NFather_TbTakafol & ","
                _Select += _TablesName & "." & _Code_TbTakafol & ","
                _Select += _TablesName & "." & _DtBorn_TbTakafol & ","
                _Select += _TablesName & "." & _Nesbat_TbTakafol & ","
                _Select += _TablesName & "." & _Jensiat_TbTakafol & ","
                _Select += _TablesName & "." & _OccupationState_TbTakafol & ","
                _Select += _TablesName & "." & _Status_Taahol_TbTakafol & ","

                _Select += _TablesName & "." & _Id_TbPrs & ","
                _Select += _TablesName & "." & _ID_TbUser & ","
                _Select += _TablesName & "." & _ID_TbTakafol_Transfer & ","
                _Select += _TablesName & "." & _ID_TbTakafol & ","

                _Select += _TablesName & "." & _ID_Log_TbTakafol & ","

                _Select += _TablesName & "." & _DateModified_TbTakafol

                ' Only adds references to C1 to C10. The row source must already provide these
                ' columns, as the _Select_Source_By_Caption list does when built with _Print set.
                If _Print = True Then
                    For i As Integer = 1 To 10
                        _Select += ",C" & i
                    Next
                End If

            ' Same columns as _Select_Header, but each one goes through
            ' ClsGlobal._GetString_DecryptByPassPhrase, with the logical name as the alias
            ' argument.
            Case Is = ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Name_TbTakafol, _Name_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Family_TbTakafol, _Family_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _NFather_TbTakafol, _NFather_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbTakafol, _Code_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtBorn_TbTakafol, _DtBorn_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Nesbat_TbTakafol, _Nesbat_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Jensiat_TbTakafol, _Jensiat_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _OccupationState_TbTakafol, _OccupationState_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Status_Taahol_TbTakafol, _Status_Taahol_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Id_TbPrs, _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbTakafol_Transfer, _ID_TbTakafol_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The record key is the one column not passed through the decrypt helper. It is
                ' read as stored and aliased to its own name.
                _Select += _TablesName & "." & _ID_TbTakafol & " as " & _ID_TbTakafol & ","

                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Log_TbTakafol, _ID_Log_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DateModified_TbTakafol, _DateModified_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                If _Print = True Then
                    For i As Integer = 1 To 10
                        _Select += ",C" & i
                    Next
                End If

            ' Bare qualified physical columns with no aliases, so result columns keep their
            ' physical names. _Print is ignored in this mode.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                _Select += _TablesName & "." & _Col_Name_TbTakafol & ","
                _Select += _TablesName & "." & _Col_Family_TbTakafol & ","
                _Select += _TablesName & "." & _Col_NFather_TbTakafol & ","
                _Select += _TablesName & "." & _Col_Code_TbTakafol & ","
                _Select += _TablesName & "." & _Col_DtBorn_TbTakafol & ","
                _Select += _TablesName & "." & _Col_Nesbat_TbTakafol & ","
                _Select += _TablesName & "." & _Col_Jensiat_TbTakafol & ","
                _Select += _TablesName & "." & _Col_OccupationState_TbTakafol & ","
                _Select += _TablesName & "." & _Col_Status_Taahol_TbTakafol & ","

                _Select += _TablesName & "." & _Col_Id_TbPrs & ","
                _Select += _TablesName & "." & _Col_ID_TbUser & ","
                _Select += _TablesName & "." & _Col_ID_TbTakafol_Transfer & ","
                _Select += _TablesName & "." & _Col_ID_TbTakafol & ","

                _Select += _TablesName & "." & _Col_ID_Log_TbTakafol & ","
                _Select += _TablesName & "." & _Col_DateModified_TbTakafol


            ' Each physical column is aliased to its logical name, so the result columns match the
            ' DataTable built by _BuildTable.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                _Select += _TablesName & "." & _Col_Name_TbTakafol & " as " & _Name_TbTakafol & ","
                _Select += _TablesName & "." & _Col_Family_TbTakafol & " as " & _Family_TbTakafol & ","
                _Select += _TablesName & "." & _Col_NFather_TbTakafol & " as " & _NFather_TbTakafol & ","
                _Select += _TablesName & "." & _Col_Code_TbTakafol & " as " & _Code_TbTakafol & ","
                _Select += _TablesName & "." & _Col_DtBorn_TbTakafol & " as " & _DtBorn_TbTakafol & ","
                _Select += _TablesName & "." & _Col_Nesbat_TbTakafol & " as " & _Nesbat_TbTakafol & ","
                _Select += _TablesName & "." & _Col_Jensiat_TbTakafol & " as " & _Jensiat_TbTakafol & ","
                _Select += _TablesName & "." & _Col_OccupationState_TbTakafol & " as " & _OccupationState_TbTakafol & ","
                _Select += _TablesName & "." & _Col_Status_Taahol_TbTakafol & " as " & _Status_Taahol_TbTakafol & ","

                _Select += _TablesName & "." & _Col_Id_TbPrs & " as " & _Id_TbPrs & ","
                _Select += _TablesName & "." & _Col_ID_TbUser & " as " & _ID_TbUser & ","
                _Select += _TablesName & "." & _Col_ID_TbTakafol_Transfer & " as " & _ID_TbTakafol_Transfer & ","
                _Select += _TablesName & "." & _Col_ID_TbTakafol & " as " & _ID_TbTakafol & ","

                _Select += _TablesName & "." & _Col_ID_Log_TbTakafol & " as " & _ID_Log_TbTakafol & ","
                _Select += _TablesName & "." & _Col_DateModified_TbTakafol & " as " & _DateModified_TbTakafol

                ' Adds ten one-character columns. Ci is SUBSTRING(code, len(code) - (10 - i), 1),
                ' and VB evaluates 10 - i before the & concatenation. For a 10-character code, i =
                ' 1 gives start 1 and i = 10 gives start 10, so C1 to C10 are the last ten
                ' characters in order. With a shorter code, for example 8 characters, the start
                ' for C1 and C2 is below 1, and SQL Server's SUBSTRING returns an empty string
                ' there.
                If _Print = True Then
                    For i As Integer = 1 To 10
                        _Select += ", SUBSTRING(" & _TablesName & "." & _Col_Code_TbTakafol
                        _Select += ", len(" & _TablesName & "." & _Col_Code_TbTakafol & ") - " & 10 - (i)
                        _Select += ",1) as C" & i
                    Next
                End If

            ' Reads the physical columns through the decrypt helper and aliases them to logical
            ' names. It is the decrypting counterpart of _Select_Source_By_Caption, and the record
            ' key again stays unwrapped.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Name_TbTakafol, _Name_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Family_TbTakafol, _Family_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_NFather_TbTakafol, _NFather_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbTakafol, _Code_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtBorn_TbTakafol, _DtBorn_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Nesbat_TbTakafol, _Nesbat_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Jensiat_TbTakafol, _Jensiat_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_OccupationState_TbTakafol, _OccupationState_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Status_Taahol_TbTakafol, _Status_Taahol_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Id_TbPrs, _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbTakafol_Transfer, _ID_TbTakafol_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += _TablesName & "." & _Col_ID_TbTakafol & " as " & _ID_TbTakafol & ","

                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Log_TbTakafol, _ID_Log_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Select += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DateModified_TbTakafol, _DateModified_TbTakafol, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                ' Same ten-character split as the _Select_Source_By_Caption print branch, but the
                ' stored code is first decrypted and converted to nvarchar(MAX). The length must
                ' be taken of the decrypted text, because the stored value has a different length.
                If _Print = True Then
                    For i As Integer = 1 To 10
                        ' ClsDataBase._Keys is written into the SQL as a quoted literal. The
                        ' decrypt expression is repeated for both the string and its length, so
                        ' both must stay identical.
                        _Select += ", SUBSTRING(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _TablesName & "." & _Col_Code_TbTakafol
                        _Select += ")), len(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _TablesName & "." & _Col_Code_TbTakafol & "))) - " & 10 - (i)
                        _Select += ",1) as C" & i
                    Next
                End If

        End Select

        ' The result has no leading SELECT and no FROM clause, so callers must add both.
        Return _Select

    End Function

#End Region

#Region "Class"

    ''' <summary>
    ''' One Tb02 row held as typed fields. The fields reuse the logical names but are not bound to
    ''' the DataTable, so moving values between a row and this object is left to callers.
    ''' </summary>
    Public Class InfoTable

        Inherits Object

        Public _Name_TbTakafol As String = String.Empty
        Public _Family_TbTakafol As String = String.Empty
        Public _NFather_TbTakafol As String = String.Empty
        Public _Code_TbTakafol As String = String.Empty
        Public _DtBorn_TbTakafol As String = String.Empty
        ''' <summary>
        ''' Assigning Nothing to an Integer or Long field gives 0, so every numeric field, including
        ''' the uninitialised log ID, starts at 0 and not at null.
        ''' </summary>
        Public _Nesbat_TbTakafol As Integer = Nothing
        Public _Jensiat_TbTakafol As Integer = Nothing
        Public _OccupationState_TbTakafol As Integer = Nothing
        Public _Status_Taahol_TbTakafol As Integer = Nothing
        Public _Id_TbPrs As Long = Nothing
        Public _ID_TbTakafol As Long = Nothing
        Public _ID_Log_TbTakafol As Long
        Public _ID_TbUser As Long = Nothing
        Public _ID_TbTakafol_Transfer As Long = Nothing
        Public _DateModified_TbTakafol As String = String.Empty

        ''' <summary>
        ''' Has no initializer, so it starts at the zero value of the _Selection_Log enum.
        ''' </summary>
        Public _selection As ClsGlobal._Selection_Log


        ''' <summary>
        ''' Per-field _Updated flags, each starting at _No. Only the log ID and the nine personal
        ''' fields have one; the person, user, key and transfer IDs and the modified date have no
        ''' flag.
        ''' </summary>
        Public _Update_ID_Log_TbTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Name_TbTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Family_TbTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NFather_TbTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_TbTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtBorn_TbTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Nesbat_TbTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Jensiat_TbTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_OccupationState_TbTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status_Taahol_TbTakafol As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

#End Region

End Class

''' <summary>
''' Same pattern for table Tb16: logical and physical names, a DataTable shape with extra columns,
''' one fixed select list and a row holder.
''' </summary>
Public Class ClsTbTarhDetailData

    Inherits DataTable


    ''' <summary>
    ''' Used both as the DataTable name and as the SQL qualifier in _GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Tb16"

#Region "Global Variable"

    Public Const _Name_Detail As String = "Name_Detail"
    Public Const _ID_TbTarh As String = "ID_TbTarh"
    Public Const _ID_TbTarhDetail As String = "ID_TbTarhDetail"
    Public Const _Status_Detail As String = "Status_Detail"
    Public Const _Paraf_Detail As String = "Paraf_Detail"
    ''' <summary>
    ''' _ColNo and _ColYes have no physical counterpart and do not appear in _GetSqlCommand, so they
    ''' exist only in the DataTable and must be filled by the caller.
    ''' </summary>
    Public Const _ColNo As String = "ColNo"
    Public Const _ColYes As String = "ColYes"

#End Region

#Region "Private Variable"

    ''' <summary>
    ''' Physical names, each paired with the logical constant of the same suffix. They are used only
    ''' in _GetSqlCommand.
    ''' </summary>
    Public Const _Col_Name_Detail As String = "Col81"
    Public Const _Col_ID_TbTarh As String = "Col82"
    Public Const _Col_ID_TbTarhDetail As String = "Col83"
    Public Const _Col_Status_Detail As String = "Col84"
    Public Const _Col_Paraf_Detail As String = "Col85"

#End Region

#Region "Constructor"

    Sub New()

        _BuildTable()

    End Sub

#End Region

#Region "Function"

    ''' <summary>
    ''' Adds seven untyped columns, the five stored ones plus _ColYes and _ColNo. As with the other
    ''' table, calling it again on the same instance throws DuplicateNameException.
    ''' </summary>
    Public Sub _BuildTable()

        Me.TableName = _TablesName
        Me.Columns.Add(_ID_TbTarh)
        Me.Columns.Add(_ID_TbTarhDetail)

        Me.Columns.Add(_Name_Detail)
        Me.Columns.Add(_Status_Detail)
        Me.Columns.Add(_Paraf_Detail)

        Me.Columns.Add(_ColYes)
        Me.Columns.Add(_ColNo)

    End Sub

    ''' <summary>
    ''' Takes no mode. It always returns the five stored columns, each aliased to its logical name,
    ''' with no trailing comma and without the _ColYes and _ColNo columns.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String

        Dim _Select As String = String.Empty


        _Select += _TablesName & "." & _Col_ID_TbTarhDetail & " as " & _ID_TbTarhDetail & ","
        _Select += _TablesName & "." & _Col_ID_TbTarh & " as " & _ID_TbTarh & ","
        _Select += _TablesName & "." & _Col_Status_Detail & " as " & _Status_Detail & ","

        _Select += _TablesName & "." & _Col_Paraf_Detail & " as " & _Paraf_Detail & ","
        _Select += _TablesName & "." & _Col_Name_Detail & " as " & _Name_Detail



        Return _Select

    End Function

#End Region

#Region "Class"

    ''' <summary>
    ''' One Tb16 row holder. Its numeric IDs start at 0, and _Status_Detail starts at the zero value
    ''' of ClsGlobal._Options.
    ''' </summary>
    Public Class InfoTable

        Inherits Object

        Public _Name_Detail As String = String.Empty
        Public _ID_TbTarhDetail As Long = Nothing

        Public _ID_TbTarh As Long = Nothing

        ''' <summary>
        ''' Typed as the _Options enum, although the matching DataTable column holds strings, so
        ''' callers have to convert between the two.
        ''' </summary>
        Public _Status_Detail As ClsGlobal._Options = Nothing
        Public _Paraf_Detail As String = String.Empty

    End Class

#End Region

End Class
