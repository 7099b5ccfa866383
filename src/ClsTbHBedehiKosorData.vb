''' <summary>
''' Describes one record kind as a DataTable named by _TablesName and turns its column names into
''' SQL text. Each field has two constant names. The first is used for the DataTable's columns and
''' for query aliases. The second, the _Col_ name, is used in the Source and Insert column lists.
''' _ColumnName and _GetString_Value translate from the first kind of name to the second.
''' _GetSqlCommand builds a whole comma-separated column list for a chosen
''' ClsGlobal._Type_Value_Return, can route columns through
''' ClsGlobal._GetString_DecryptByPassPhrase, and can add an event-code subquery. The nested
''' infoTable carries one record's values together with per-field _Update flags.
''' </summary>
Public Class ClsTbHBedehiKosorData
    Inherits DataTable
    ''' <summary>
    ''' _TablesName is both the DataTable's TableName and the qualifier that every Select case of
    ''' _GetSqlCommand puts before a column, as in Tb32.Mabna or Tb32.Col310. Changing it changes
    ''' both at once.
    ''' </summary>
    Public Const _TablesName As String = "Tb32"
    ''' <summary>
    ''' The constants from here through _DtEjra_TbHBedehiKosor are the names the constructor gives
    ''' the DataTable's columns. They are also the aliases that the captioned and decrypting queries
    ''' give their result columns.
    ''' </summary>
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TBPrs As String = "ID_TBPrs"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _Mabna As String = "Mabna"
    Public Const _ID_Log_TbHBedehiKosor As String = "ID_Log_TbHBedehiKosor"
    Public Const _Sahm_Mostakhdem As String = "Sahm_Mostakhdem"
    Public Const _sal As String = "sal"
    Public Const _mah As String = "mah"
    Public Const _roz As String = "roz"
    Public Const _Type_Bedhi As String = "Type_Bedhi"
    Public Const _ID_Mantaghe_TbHBedhiKosor As String = "ID_Mantaghe_TbHBedhiKosor"
    Public Const _Sn_HBedehiKosor As String = "Sn_HBedehiKosor"
    Public Const _Dt_HBedehiKosor As String = "Dt_HBedehiKosor"
    Public Const _DtSodor_HBedehiKosor As String = "DtSodor_HBedehiKosor"
    Public Const _TedadGhest As String = "TedadGhest"
    Public Const _FiGhest As String = "FiGhest"
    Public Const _Status As String = "Status"
    Public Const _Sahm_Mostakhdem_H As String = "Sahm_Mostakhdem_H"
    Public Const _Serial As String = "Serial"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbHBedehiKosor_Transfer As String = "ID_TbHBedehiKosor_Transfer"
    Public Const _DtEjra_TbHBedehiKosor As String = "DtEjra_TbHBedehiKosor"
    ''' <summary>
    ''' Each _Col_ constant pairs with the plain constant of the same suffix. _ColumnName,
    ''' _GetString_Value and _GetSqlCommand all rely on that pairing, so renaming either side means
    ''' editing the matching branches in all three.
    ''' </summary>
    Public Const _Col_ID_TbHBedehiKosor As String = "Col304"
    Public Const _Col_ID_TBPrs As String = "Col305"
    Public Const _Col_ID_TbHokms As String = "Col309"
    Public Const _Col_Mabna As String = "Col310"
    Public Const _Col_ID_Log_TbHBedehiKosor As String = "Col311"
    Public Const _Col_Sahm_Mostakhdem As String = "Col312"
    Public Const _Col_sal As String = "Col313"
    Public Const _Col_mah As String = "Col314"
    Public Const _Col_roz As String = "Col315"
    Public Const _Col_Type_Bedhi As String = "Col316"
    Public Const _Col_Sn_HBedehiKosor As String = "Col306"
    Public Const _Col_Dt_HBedehiKosor As String = "Col307"
    Public Const _Col_DtSodor_HBedehiKosor As String = "Col308"
    Public Const _Col_TedadGhest As String = "Col610"
    Public Const _Col_FiGhest As String = "Col611"
    Public Const _Col_Status As String = "Col612"
    Public Const _Col_Sahm_Mostakhdem_H As String = "Col613"
    Public Const _Col_Serial As String = "Col829"
    Public Const _Col_ID_TbUser As String = "Col842"
    Public Const _Col_ID_TbHBedehiKosor_Transfer As String = "Col855"
    Public Const _Col_DtEjra_TbHBedehiKosor As String = "Col941"
    Public Const _Col_ID_Mantaghe_TbHBedhiKosor As String = "Col2287"

    Public Sub New()

        ' TableName takes _TablesName, so this table and the qualifier used in the queries from
        ' _GetSqlCommand share one name.
        Me.TableName = _TablesName

        ' A column added by name alone gets the DataColumn default type, String, so these columns
        ' hold text even where infoTable keeps the same field as a number or enum. The order of
        ' these Add calls fixes the ordinal positions, which differ from the order of
        ' _GetSqlCommand's lists. Code that reads a row by index must follow this order.
        Me.Columns.Add(_ID_TbHBedehiKosor)
        Me.Columns.Add(_ID_TBPrs)
        Me.Columns.Add(_ID_TbHokms)
        Me.Columns.Add(_Mabna)
        Me.Columns.Add(_ID_Log_TbHBedehiKosor)
        Me.Columns.Add(_Sahm_Mostakhdem)
        Me.Columns.Add(_sal)
        Me.Columns.Add(_mah)
        Me.Columns.Add(_roz)
        Me.Columns.Add(_Type_Bedhi)
        Me.Columns.Add(_Sn_HBedehiKosor)
        Me.Columns.Add(_Dt_HBedehiKosor)
        Me.Columns.Add(_DtSodor_HBedehiKosor)
        Me.Columns.Add(_TedadGhest)
        Me.Columns.Add(_FiGhest)
        Me.Columns.Add(_Status)
        Me.Columns.Add(_Sahm_Mostakhdem_H)

        ' _Serial is the one typed column, an Integer. Its DefaultValue of 0 means a row made with
        ' NewRow starts with 0 here instead of DBNull.
        Me.Columns.Add(_Serial, GetType(Integer))
        Me.Columns(_Serial).DefaultValue = 0

        Me.Columns.Add(_ID_TbUser)
        Me.Columns.Add(_ID_TbHBedehiKosor_Transfer)
        Me.Columns.Add(_DtEjra_TbHBedehiKosor)
        ' _ID_Mantaghe_TbHBedhiKosor is added last, although its constant is declared earlier.
        ' This matches its last place in each list built by _GetSqlCommand.
        Me.Columns.Add(_ID_Mantaghe_TbHBedhiKosor)

    End Sub

    ''' <summary>
    ''' Translates a plain column name into its _Col_ name: "Mabna" gives "Col310" and "ID_TbUser"
    ''' gives "Col842". Each of the 22 plain constants has a branch. Any other string falls to Case
    ''' Else and returns Nothing, including Nothing itself and a _Col_ name passed back in.
    ''' Concatenating that Nothing with &amp; adds no characters, so a wrong name yields SQL with a
    ''' column missing rather than an error here.
    ''' </summary>
    Public Shared Function _ColumnName(ByVal _str As String) As String
        Select Case _str

            Case _Dt_HBedehiKosor
                Return _Col_Dt_HBedehiKosor
            Case _DtSodor_HBedehiKosor
                Return _Col_DtSodor_HBedehiKosor
            Case _FiGhest
                Return _Col_FiGhest
            Case _ID_Log_TbHBedehiKosor
                Return _Col_ID_Log_TbHBedehiKosor
            Case _ID_TbHBedehiKosor
                Return _Col_ID_TbHBedehiKosor
            Case _ID_TbHokms
                Return _Col_ID_TbHokms
            Case _ID_TBPrs
                Return _Col_ID_TBPrs
            Case _Mabna
                Return _Col_Mabna
            Case _mah
                Return _Col_mah
            Case _roz
                Return _Col_roz
            Case _sal
                Return _Col_sal
            Case _Sn_HBedehiKosor
                Return _Col_Sn_HBedehiKosor
            Case _Sahm_Mostakhdem
                Return _Col_Sahm_Mostakhdem
            Case _TedadGhest
                Return _Col_TedadGhest

            Case _Type_Bedhi
                Return _Col_Type_Bedhi

            Case _Status
                Return _Col_Status

            ' _Serial is listed here, but _GetString_Value below has no branch for it.
            Case _Serial
                Return _Col_Serial
            Case _Sahm_Mostakhdem_H
                Return _Col_Sahm_Mostakhdem_H

            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case _ID_TbHBedehiKosor_Transfer
                Return _Col_ID_TbHBedehiKosor_Transfer

            Case _DtEjra_TbHBedehiKosor
                Return _Col_DtEjra_TbHBedehiKosor
            Case _ID_Mantaghe_TbHBedhiKosor
                Return _Col_ID_Mantaghe_TbHBedhiKosor

            ' Reached by any text that is not one of the plain constants, compared character for
            ' character.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' _Var_Index chooses the form. With 0, the default, the result is "Col as Name", so a column
    ''' read from the source comes back under its plain name: _Mabna gives "Col310 as Mabna". Any
    ''' other value, negative ones included, gives the bare _Col_ name, "Col310". Both branches
    ''' handle the same fifteen members. Any other member of ClsGlobal._Columns_HBedehiKosor returns
    ''' Nothing in either form.
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Str As ClsGlobal._Columns_HBedehiKosor, Optional ByVal _Var_Index As Integer = 0) As String
        If _Var_Index = 0 Then
            ' The alias in each branch is the plain constant, so the result column name matches
            ' the constructor's DataTable column of the same field.
            Select Case _Var_Str
                Case ClsGlobal._Columns_HBedehiKosor._Dt_HBedehiKosor
                    Return _Col_Dt_HBedehiKosor & " as " & _Dt_HBedehiKosor
                Case ClsGlobal._Columns_HBedehiKosor._DtSodor_HBedehiKosor
                    Return _Col_DtSodor_HBedehiKosor & " as " & _DtSodor_HBedehiKosor
                Case ClsGlobal._Columns_HBedehiKosor._FiGhest
                    Return _Col_FiGhest & " as " & _FiGhest
                Case ClsGlobal._Columns_HBedehiKosor._Mabna
                    Return _Col_Mabna & " as " & _Mabna
                Case ClsGlobal._Columns_HBedehiKosor._mah
                    Return _Col_mah & " as " & _mah
                Case ClsGlobal._Columns_HBedehiKosor._roz
                    Return _Col_roz & " as " & _roz
                Case ClsGlobal._Columns_HBedehiKosor._sal
                    Return _Col_sal & " as " & _sal
                Case ClsGlobal._Columns_HBedehiKosor._Sn_HBedehiKosor
                    Return _Col_Sn_HBedehiKosor & " as " & _Sn_HBedehiKosor
                Case ClsGlobal._Columns_HBedehiKosor._Status
                    Return _Col_Status & " as " & _Status
                Case ClsGlobal._Columns_HBedehiKosor._Sahm_Mostakhdem
                    Return _Col_Sahm_Mostakhdem & " as " & _Sahm_Mostakhdem
                Case ClsGlobal._Columns_HBedehiKosor._Sahm_Mostakhdem_H
                    Return _Col_Sahm_Mostakhdem_H & " as " & _Sahm_Mostakhdem_H
                Case ClsGlobal._Columns_HBedehiKosor._TedadGhest
                    Return _Col_TedadGhest & " as " & _TedadGhest

                Case ClsGlobal._Columns_HBedehiKosor._Type_Bedhi
                    Return _Col_Type_Bedhi & " as " & _Type_Bedhi

                Case ClsGlobal._Columns_HBedehiKosor._DtEjra_TbHBedehiKosor
                    Return _Col_DtEjra_TbHBedehiKosor & " as " & _DtEjra_TbHBedehiKosor
                Case ClsGlobal._Columns_HBedehiKosor._ID_Mantaghe_TbHBedhiKosor
                    Return _Col_ID_Mantaghe_TbHBedhiKosor & " as " & _ID_Mantaghe_TbHBedhiKosor

                Case Else
                    Return Nothing
            End Select
        Else
            ' Bare names suit places where an alias is not wanted. The member set matches the
            ' index-0 block one for one.
            Select Case _Var_Str
                Case ClsGlobal._Columns_HBedehiKosor._Dt_HBedehiKosor
                    Return _Col_Dt_HBedehiKosor
                Case ClsGlobal._Columns_HBedehiKosor._DtSodor_HBedehiKosor
                    Return _Col_DtSodor_HBedehiKosor
                Case ClsGlobal._Columns_HBedehiKosor._FiGhest
                    Return _Col_FiGhest
                Case ClsGlobal._Columns_HBedehiKosor._Mabna
                    Return _Col_Mabna
                Case ClsGlobal._Columns_HBedehiKosor._mah
                    Return _Col_mah
                Case ClsGlobal._Columns_HBedehiKosor._roz
                    Return _Col_roz
                Case ClsGlobal._Columns_HBedehiKosor._sal
                    Return _Col_sal
                Case ClsGlobal._Columns_HBedehiKosor._Sn_HBedehiKosor
                    Return _Col_Sn_HBedehiKosor
                Case ClsGlobal._Columns_HBedehiKosor._Status
                    Return _Col_Status
                Case ClsGlobal._Columns_HBedehiKosor._Sahm_Mostakhdem
                    Return _Col_Sahm_Mostakhdem
                Case ClsGlobal._Columns_HBedehiKosor._Sahm_Mostakhdem_H
                    Return _Col_Sahm_Mostakhdem_H
                Case ClsGlobal._Columns_HBedehiKosor._TedadGhest
                    Return _Col_TedadGhest

                Case ClsGlobal._Columns_HBedehiKosor._Type_Bedhi
                    Return _Col_Type_Bedhi
                Case ClsGlobal._Columns_HBedehiKosor._DtEjra_TbHBedehiKosor
                    Return _Col_DtEjra_TbHBedehiKosor
                Case ClsGlobal._Columns_HBedehiKosor._ID_Mantaghe_TbHBedhiKosor
                    Return _Col_ID_Mantaghe_TbHBedhiKosor

                Case Else
                    Return Nothing
            End Select
        End If
    End Function
    ''' <summary>
    ''' Holds one record's values as typed fields: Int64, Integer, Long, String and ClsGlobal enums,
    ''' where the DataTable columns hold text. Every field starts at 0, String.Empty or a None-style
    ''' enum member, so a field never assigned cannot be told apart from one set to that same value.
    ''' The class has no methods of its own; any reading of the fields and flags happens in code
    ''' that uses it.
    ''' </summary>
    Public Class infoTable
        Public Sub New()

        End Sub
        ''' <summary>
        ''' _ID_TbHBedehiKosor and _ID_TBPrs are Int64, while _ID_TbHokms is Integer. A value of
        ''' 3,000,000,000 fits the first two but exceeds Integer.MaxValue, 2,147,483,647, for the
        ''' third.
        ''' </summary>
        Public _ID_TbHBedehiKosor As Int64 = 0
        Public _ID_TBPrs As Int64 = 0
        Public _ID_TbHokms As Integer = 0
        Public _Mabna As Long = 0
        Public _ID_Log_TbHBedehiKosor As Long = 0
        Public _Sahm_Mostakhdem As Long = 0
        Public _sal As Integer = 0
        Public _mah As Integer = 0
        Public _roz As Integer = 0
        ''' <summary>
        ''' _Type_Bedhi holds a ClsGlobal._TypeBedehiKosor member. Integer values of that enum are
        ''' what the Type_Event subquery in _GetSqlCommand compares the decrypted Type_Bedhi column
        ''' against.
        ''' </summary>
        Public _Type_Bedhi As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.None

        ''' <summary>
        ''' Unlike its neighbours, _ID_Mantaghe_TbHBedhiKosor has no initializer. As a Long it still
        ''' starts at 0.
        ''' </summary>
        Public _ID_Mantaghe_TbHBedhiKosor As Long

        ''' <summary>
        ''' _Serial is Int64 here, but the DataTable column of the same name is typed Integer.
        ''' Copying a value above 2,147,483,647 into that column would not fit.
        ''' </summary>
        Public _Serial As Int64 = 0
        Public _Sn_HBedehiKosor As String = String.Empty
        Public _Dt_HBedehiKosor As String = String.Empty
        Public _DtSodor_HBedehiKosor As String = String.Empty
        Public _TedadGhest As Int32 = 0
        Public _FiGhest As Long = 0

        ''' <summary>
        ''' _Status is typed as ClsGlobal._StateHokm and starts at _None. The DataTable's Status
        ''' column is untyped text.
        ''' </summary>
        Public _Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _Sahm_Mostakhdem_H As String = String.Empty
        Public _ID_TBUser As Int64 = 0
        Public _ID_TbHBedehiKosor_Transfer As Int64 = 0
        Public _DtEjra_TbHBedehiKosor As String = String.Empty


        ''' <summary>
        ''' There are fourteen _Update_ flags, each starting at _No, one for each of these fields:
        ''' Mabna, ID_Log, Sahm_Mostakhdem, sal, mah, roz, Type_Bedhi, Sn, Dt, DtSodor, TedadGhest,
        ''' FiGhest, Status and Sahm_Mostakhdem_H. No flag exists for ID_TbHBedehiKosor, ID_TBPrs,
        ''' ID_TbHokms, _Serial, _ID_TBUser, the transfer ID, DtEjra or ID_Mantaghe, so nothing in
        ''' this class can mark those as changed.
        ''' </summary>
        Public _Update_Mabna As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_Log_TbHBedehiKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sahm_Mostakhdem As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_sal As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_mah As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_roz As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Type_Bedhi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sn_HBedehiKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Dt_HBedehiKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtSodor_HBedehiKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TedadGhest As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiGhest As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sahm_Mostakhdem_H As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' _Selection defaults to _None; the _selection enum below offers just _None and _Serial.
        ''' </summary>
        Public _Selection As _selection = _selection._None


    End Class
    ''' <summary>
    ''' With no explicit values, VB numbers enum members from zero, so _None is 0 and _Serial is 1.
    ''' Within this class it is used only as the type of infoTable._Selection.
    ''' </summary>
    Public Enum _selection
        _None
        _Serial
    End Enum
    ''' <summary>
    ''' Builds a column list for the shape named by _Var_Type_Value_Return_Select by appending
    ''' pieces to _select. Each piece ends with a comma except the last. The text holds no SELECT,
    ''' FROM or INSERT keyword of its own. _Var_Type_Event is read only in the two
    ''' DecryptByPassPhrase cases, where it appends the Type_Event subquery and the fixed extra
    ''' columns. A _Type_Value_Return member with no Case here returns String.Empty.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return, Optional ByVal _Var_Type_Event As Boolean = False) As String
        Dim _select As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Insert_Header lists 21 unqualified _Col_ names and leaves out _Col_ID_TbHBedehiKosor
            ' (Col304). Its order starts Col305, Col613, Col612, Col309, which differs from the
            ' constructor's column order. Any matching VALUES list has to follow this order, not
            ' the DataTable's.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _select &= _Col_ID_TBPrs & ","
                _select &= _Col_Sahm_Mostakhdem_H & ","
                _select &= _Col_Status & ","
                _select &= _Col_ID_TbHokms & ","
                _select &= _Col_Mabna & ","
                _select &= _Col_ID_Log_TbHBedehiKosor & ","
                _select &= _Col_Sahm_Mostakhdem & ","
                _select &= _Col_sal & ","
                _select &= _Col_mah & ","
                _select &= _Col_roz & ","
                _select &= _Col_Type_Bedhi & ","
                _select &= _Col_Sn_HBedehiKosor & ","
                _select &= _Col_Dt_HBedehiKosor & ","
                _select &= _Col_DtSodor_HBedehiKosor & ","
                _select &= _Col_TedadGhest & ","
                _select &= _Col_FiGhest & ","
                _select &= _Col_ID_TbUser & ","
                _select &= _Col_ID_TbHBedehiKosor_Transfer & ","
                _select &= _Col_Serial & ","
                _select &= _Col_DtEjra_TbHBedehiKosor & ","
                ' The last item carries no comma, so text appended after the list needs its own
                ' separator.
                _select &= _Col_ID_Mantaghe_TbHBedhiKosor
            ' Select_Header qualifies the plain names, as in Tb32.ID_TBPrs, and adds no alias, so
            ' result columns keep those names. Unlike the Source cases, it refers to plain names
            ' rather than _Col_ names, with ID_TbHBedehiKosor first and all 22 fields present.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _select &= _TablesName & "." & _ID_TbHBedehiKosor & ","
                _select &= _TablesName & "." & _ID_TBPrs & ","
                _select &= _TablesName & "." & _Sahm_Mostakhdem_H & ","
                _select &= _TablesName & "." & _Status & ","
                _select &= _TablesName & "." & _ID_TbHokms & ","
                _select &= _TablesName & "." & _Mabna & ","
                _select &= _TablesName & "." & _ID_Log_TbHBedehiKosor & ","
                _select &= _TablesName & "." & _Sahm_Mostakhdem & ","
                _select &= _TablesName & "." & _sal & ","
                _select &= _TablesName & "." & _mah & ","
                _select &= _TablesName & "." & _roz & ","
                _select &= _TablesName & "." & _Type_Bedhi & ","
                _select &= _TablesName & "." & _Sn_HBedehiKosor & ","
                _select &= _TablesName & "." & _Dt_HBedehiKosor & ","
                _select &= _TablesName & "." & _DtSodor_HBedehiKosor & ","
                _select &= _TablesName & "." & _TedadGhest & ","
                _select &= _TablesName & "." & _FiGhest & ","
                _select &= _TablesName & "." & _ID_TbUser & ","
                _select &= _TablesName & "." & _ID_TbHBedehiKosor_Transfer & ","
                _select &= _TablesName & "." & _Serial & ","
                _select &= _TablesName & "." & _DtEjra_TbHBedehiKosor & ","
                _select &= _TablesName & "." & _ID_Mantaghe_TbHBedhiKosor

            ' The ID column is selected as it stands, with an alias. The other 21 each go through
            ' ClsGlobal._GetString_DecryptByPassPhrase with the plain name as alias and the same
            ' trailing arguments, so the SQL each emits comes from that method. The list ends
            ' without a comma before the optional event block.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _select &= _TablesName & "." & _ID_TbHBedehiKosor & " as " & _ID_TbHBedehiKosor & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TBPrs, _ID_TBPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sahm_Mostakhdem_H, _Sahm_Mostakhdem_H, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Status, _Status, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbHokms, _ID_TbHokms, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Mabna, _Mabna, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Log_TbHBedehiKosor, _ID_Log_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sahm_Mostakhdem, _Sahm_Mostakhdem, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _sal, _sal, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _mah, _mah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _roz, _roz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Type_Bedhi, _Type_Bedhi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sn_HBedehiKosor, _Sn_HBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Dt_HBedehiKosor, _Dt_HBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtSodor_HBedehiKosor, _DtSodor_HBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TedadGhest, _TedadGhest, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _FiGhest, _FiGhest, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbHBedehiKosor_Transfer, _ID_TbHBedehiKosor_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Serial, _Serial, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtEjra_TbHBedehiKosor, _DtEjra_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Mantaghe_TbHBedhiKosor, _ID_Mantaghe_TbHBedhiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                ' Appends a scalar subquery aliased Type_Event. It is nine single-row SELECTs
                ' joined by UNION, none with a FROM clause, so their unqualified Type_Bedhi refers
                ' to the current row of the outer query. Each branch yields a ClsGlobal._TypeEvent
                ' code when the decrypted Type_Bedhi text equals one ClsGlobal._TypeBedehiKosor
                ' code. For example, a row whose value equals CType(_Hokm, Integer) gets
                ' CType(_TypeEvent._Hokm, Integer). When no branch matches, the subquery yields
                ' NULL.
                If _Var_Type_Event Then
                    _select &= ",(select " & CType(ClsGlobal._TypeEvent._CalcBedehiKosor, Integer)
                    ' SQL Server's DecryptByPassPhrase takes ClsDataBase._Keys as the passphrase.
                    ' Its result is converted to nvarchar(MAX) before being compared with the
                    ' integer code.
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Type_Bedhi))=" & CType(ClsGlobal._TypeBedehiKosor._Sud, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Mahkout, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Type_Bedhi))=" & CType(ClsGlobal._TypeBedehiKosor._Mahkcom, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Elam, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Type_Bedhi))=" & CType(ClsGlobal._TypeBedehiKosor._Elam, Integer)
                    ' Pairs differ in name in several branches: _Sud gives _CalcBedehiKosor,
                    ' _Mahkcom gives _Mahkout, _Dargozar gives _Mokatb, _ConqueredAsset gives
                    ' _KartabelConq_Fotolocat and _MovableAsset gives _KartabelConq_Fotomovabl.
                    ' _Elam, _Hokm and _Modiriat map to same-named members.
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Mokatb, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Type_Bedhi))=" & CType(ClsGlobal._TypeBedehiKosor._Dargozar, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Hokm, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Type_Bedhi))=" & CType(ClsGlobal._TypeBedehiKosor._Hokm, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._KartabelConq_Fotolocat, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Type_Bedhi))=" & CType(ClsGlobal._TypeBedehiKosor._ConqueredAsset, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._KartabelConq_Fotomovabl, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Type_Bedhi))=" & CType(ClsGlobal._TypeBedehiKosor._MovableAsset, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Modiriat, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Type_Bedhi))=" & CType(ClsGlobal._TypeBedehiKosor._Modiriat, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Sayer, Integer)
                    ' None maps to _Sayer, so a row whose stored value equals the None code still
                    ' gets an event code. Only values matching none of the nine codes produce
                    ' NULL.
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Type_Bedhi))=" & CType(ClsGlobal._TypeBedehiKosor.None, Integer)
                    ' Closes the subquery. The parenthesis and alias must stay together with the
                    ' opening ",(select" appended above.
                    _select &= ") as Type_Event"
                    ' After Type_Event, four fields are exposed a second time under other aliases:
                    ' Type_Bedhi as Type_Sub, DtEjra as dtEjra, DtSodor as DtRegister and the
                    ' transfer ID as ID_ClsPrintAllForm_Transfer. Each is decrypted the same way
                    ' as the main list.
                    _select &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Type_Bedhi, "Type_Sub", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _select &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtEjra_TbHBedehiKosor, "dtEjra", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _select &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtSodor_HBedehiKosor, "DtRegister", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _select &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbHBedehiKosor_Transfer, "ID_ClsPrintAllForm_Transfer", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    ' The record ID goes out a second time, unwrapped, as ID_ClsPrintAllForm, just
                    ' as ID_TbHBedehiKosor is selected undecrypted at the start of this case.
                    _select &= "," & _TablesName & "." & _ID_TbHBedehiKosor & " as ID_ClsPrintAllForm"
                    ' The columns from here on are fixed literals, identical for every record.
                    ' Keep their names and their order: 0 for ID_Edit, '0' for the two group
                    ' columns, '' for DtEnd, and -1 for each of the four _Calrorio codes.
                    _select &= ", 0 as ID_Edit"
                    _select &= ", '0' as GorohErfaghi"
                    _select &= ", '0' as GorohTashvighi"
                    _select &= ", '' as DtEnd"
                    _select &= ", -1 as CodeMadrak_Calrorio"
                    _select &= ", -1 as CodeMSodor_Calrorio"
                    _select &= ", -1 as CodePost_Calrorio"
                    _select &= ", -1 as CodeReshtehMadrak_Calrorio"
                End If
            ' Without_Caption qualifies _Col_ names with _TablesName and adds no alias. Result
            ' columns come back as Col304, Col305 and so on, not under the names the constructor
            ' gives this DataTable.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _select &= _TablesName & "." & _Col_ID_TbHBedehiKosor & ","
                _select &= _TablesName & "." & _Col_ID_TBPrs & ","
                _select &= _TablesName & "." & _Col_Sahm_Mostakhdem_H & ","
                _select &= _TablesName & "." & _Col_Status & ","
                _select &= _TablesName & "." & _Col_ID_TbHokms & ","
                _select &= _TablesName & "." & _Col_Mabna & ","
                _select &= _TablesName & "." & _Col_ID_Log_TbHBedehiKosor & ","
                _select &= _TablesName & "." & _Col_Sahm_Mostakhdem & ","
                _select &= _TablesName & "." & _Col_sal & ","
                _select &= _TablesName & "." & _Col_mah & ","
                _select &= _TablesName & "." & _Col_roz & ","
                _select &= _TablesName & "." & _Col_Type_Bedhi & ","
                _select &= _TablesName & "." & _Col_Sn_HBedehiKosor & ","
                _select &= _TablesName & "." & _Col_Dt_HBedehiKosor & ","
                _select &= _TablesName & "." & _Col_DtSodor_HBedehiKosor & ","
                _select &= _TablesName & "." & _Col_TedadGhest & ","
                _select &= _TablesName & "." & _Col_FiGhest & ","
                _select &= _TablesName & "." & _Col_ID_TbUser & ","
                _select &= _TablesName & "." & _Col_ID_TbHBedehiKosor_Transfer & ","
                _select &= _TablesName & "." & _Col_Serial & ","
                _select &= _TablesName & "." & _Col_DtEjra_TbHBedehiKosor & ","
                _select &= _TablesName & "." & _Col_ID_Mantaghe_TbHBedhiKosor
            ' By_Caption aliases each _Col_ name to its plain name, as in Tb32.Col310 as Mabna.
            ' The result columns therefore carry the same 22 names the constructor adds to this
            ' DataTable.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _select &= _TablesName & "." & _Col_ID_TbHBedehiKosor & " as " & _ID_TbHBedehiKosor & ","
                _select &= _TablesName & "." & _Col_ID_TBPrs & " as " & _ID_TBPrs & ","
                _select &= _TablesName & "." & _Col_Sahm_Mostakhdem_H & " as " & _Sahm_Mostakhdem_H & ","
                _select &= _TablesName & "." & _Col_Status & " as " & _Status & ","
                _select &= _TablesName & "." & _Col_ID_TbHokms & " as " & _ID_TbHokms & ","
                _select &= _TablesName & "." & _Col_Mabna & " as " & _Mabna & ","
                _select &= _TablesName & "." & _Col_ID_Log_TbHBedehiKosor & " as " & _ID_Log_TbHBedehiKosor & ","
                _select &= _TablesName & "." & _Col_Sahm_Mostakhdem & " as " & _Sahm_Mostakhdem & ","
                _select &= _TablesName & "." & _Col_sal & " as " & _sal & ","
                _select &= _TablesName & "." & _Col_mah & " as " & _mah & ","
                _select &= _TablesName & "." & _Col_roz & " as " & _roz & ","
                _select &= _TablesName & "." & _Col_Type_Bedhi & " as " & _Type_Bedhi & ","
                _select &= _TablesName & "." & _Col_Sn_HBedehiKosor & " as " & _Sn_HBedehiKosor & ","
                _select &= _TablesName & "." & _Col_Dt_HBedehiKosor & " as " & _Dt_HBedehiKosor & ","
                _select &= _TablesName & "." & _Col_DtSodor_HBedehiKosor & " as " & _DtSodor_HBedehiKosor & ","
                _select &= _TablesName & "." & _Col_TedadGhest & " as " & _TedadGhest & ","
                _select &= _TablesName & "." & _Col_FiGhest & " as " & _FiGhest & ","
                _select &= _TablesName & "." & _Col_ID_TbUser & " as " & _ID_TbUser & ","
                _select &= _TablesName & "." & _Col_ID_TbHBedehiKosor_Transfer & " as " & _ID_TbHBedehiKosor_Transfer & ","
                _select &= _TablesName & "." & _Col_Serial & " as " & _Serial & ","
                _select &= _TablesName & "." & _Col_DtEjra_TbHBedehiKosor & " as " & _DtEjra_TbHBedehiKosor & ","
                _select &= _TablesName & "." & _Col_ID_Mantaghe_TbHBedhiKosor & " as " & _ID_Mantaghe_TbHBedhiKosor
            ' Same layout as Select_Header_By_DecryptByPassPhrase, but reading _Col_ names. Col304
            ' is aliased without decryption, and the rest go through
            ' ClsGlobal._GetString_DecryptByPassPhrase aliased to their plain names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _select &= _TablesName & "." & _Col_ID_TbHBedehiKosor & " as " & _ID_TbHBedehiKosor & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TBPrs, _ID_TBPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Sahm_Mostakhdem_H, _Sahm_Mostakhdem_H, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Status, _Status, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHokms, _ID_TbHokms, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Mabna, _Mabna, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Log_TbHBedehiKosor, _ID_Log_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Sahm_Mostakhdem, _Sahm_Mostakhdem, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_sal, _sal, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_mah, _mah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_roz, _roz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Type_Bedhi, _Type_Bedhi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Sn_HBedehiKosor, _Sn_HBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Dt_HBedehiKosor, _Dt_HBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtSodor_HBedehiKosor, _DtSodor_HBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_TedadGhest, _TedadGhest, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_FiGhest, _FiGhest, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHBedehiKosor_Transfer, _ID_TbHBedehiKosor_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Serial, _Serial, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtEjra_TbHBedehiKosor, _DtEjra_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _select &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Mantaghe_TbHBedhiKosor, _ID_Mantaghe_TbHBedhiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                ' Same subquery and extra columns as the header case, except that the decrypted
                ' column is _Col_Type_Bedhi (Col316) and the copied columns read _Col_ names. Both
                ' DecryptByPassPhrase cases thus yield the same result column names in the same
                ' order. A change to the aliases or order in one should be mirrored in the other
                ' to keep them alike.
                If _Var_Type_Event Then

                    _select &= ",(select " & CType(ClsGlobal._TypeEvent._CalcBedehiKosor, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Col_Type_Bedhi & "))=" & CType(ClsGlobal._TypeBedehiKosor._Sud, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Mahkout, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Col_Type_Bedhi & "))=" & CType(ClsGlobal._TypeBedehiKosor._Mahkcom, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Elam, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Col_Type_Bedhi & "))=" & CType(ClsGlobal._TypeBedehiKosor._Elam, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Mokatb, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Col_Type_Bedhi & "))=" & CType(ClsGlobal._TypeBedehiKosor._Dargozar, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Hokm, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Col_Type_Bedhi & "))=" & CType(ClsGlobal._TypeBedehiKosor._Hokm, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._KartabelConq_Fotolocat, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Col_Type_Bedhi & "))=" & CType(ClsGlobal._TypeBedehiKosor._ConqueredAsset, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._KartabelConq_Fotomovabl, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Col_Type_Bedhi & "))=" & CType(ClsGlobal._TypeBedehiKosor._MovableAsset, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Modiriat, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Col_Type_Bedhi & "))=" & CType(ClsGlobal._TypeBedehiKosor._Modiriat, Integer)
                    _select &= " union select " & CType(ClsGlobal._TypeEvent._Sayer, Integer)
                    _select &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Col_Type_Bedhi & "))=" & CType(ClsGlobal._TypeBedehiKosor.None, Integer)
                    _select &= ") as Type_Event"
                    _select &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Type_Bedhi, "Type_Sub", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _select &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtEjra_TbHBedehiKosor, "dtEjra", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _select &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtSodor_HBedehiKosor, "DtRegister", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _select &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHBedehiKosor_Transfer, "ID_ClsPrintAllForm_Transfer", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _select &= "," & _TablesName & "." & _Col_ID_TbHBedehiKosor & " as ID_ClsPrintAllForm"
                    _select &= ", 0 as ID_Edit"
                    _select &= ", '0' as GorohErfaghi"
                    _select &= ", '0' as GorohTashvighi"
                    _select &= ", '' as DtEnd"
                    _select &= ", -1 as CodeMadrak_Calrorio"
                    _select &= ", -1 as CodeMSodor_Calrorio"
                    _select &= ", -1 as CodePost_Calrorio"
                    _select &= ", -1 as CodeReshtehMadrak_Calrorio"
                End If
        End Select
        ' _select is still String.Empty when the requested kind has no Case above.
        Return _select
    End Function
End Class
