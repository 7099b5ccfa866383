' Defines table Tb75 in three matching forms: an in-memory DataTable with seventeen Int64 columns
' named by logical-name constants, a plain InfoTable holder for one row with per-field update
' flags, and static helpers that map logical names to physical ColNNNN names and build
' comma-separated column lists for SQL. The constants are the shared vocabulary: BuildTable
' creates columns from the logical names, Get_ColumnName maps each one to its physical constant,
' and _GetSqlCommand emits one form or the other for the requested ClsGlobal._Type_Value_Return
' case. The insert lists leave out both ID columns, while every select list carries all seventeen.
' Adding a column means changing both constant blocks, BuildTable, InfoTable, both lookup
' functions and every case of _GetSqlCommand together.
Option Explicit On
''' <summary>
''' Inherits DataTable, so an instance can be filled, bound or merged like any table, and its column
''' names are the logical names, not the physical ColNNNN names.
''' </summary>
Public Class ClsTbRizKosorData
    Inherits DataTable

    ''' <summary>
    ''' Matches the "Tb75" prefix hard-coded in the select cases of _GetSqlCommand. Changing this
    ''' constant does not change those strings.
    ''' </summary>
    Public Const _TablesName = "Tb75"
    ''' <summary>
    ''' Logical column names, used as DataTable column names, as Select Case keys in the lookup
    ''' functions and as aliases in the captioned select lists.
    ''' </summary>
    Public Const _ID_TBRizKosor = "ID_TBRizKosor"
    Public Const _Year_TbRizKosor = "Year_TbRizKosor"
    Public Const _Month_TbRizKosor = "Month_TbRizKosor"
    Public Const _Hoghogh_TbRizKosor = "Hoghogh_TbRizKosor"
    Public Const _Mazaya_TbRizKosor = "Mazaya_TbRizKosor"
    Public Const _SumRowHoghoghMazaya_TbRizKosor = "SumRowHoghoghMazaya_TbRizKosor"
    Public Const _MostakhdemKosorCurrent_TbRizKosor = "MostakhdemKosorCurrent_TbRizKosor"
    Public Const _MostakhdemKosorLast_TbRizKosor = "MostakhdemKosorLast_TbRizKosor"
    Public Const _KarfarmaKosorCurrent_TbRizKosor = "KarfarmaKosorCurrent_TbRizKosor"
    Public Const _KarfarmaKosorLast_TbRizKosor = "KarfarmaKosorLast_TbRizKosor"
    Public Const _FirstMogharari_TbRizKosor = "FirstMogharari_TbRizKosor"
    Public Const _TOneM72Current_TbRizKosor = "TOneM72Current_TbRizKosor"
    Public Const _TOneM72KosorLast_TbRizKosor = "TOneM72KosorLast_TbRizKosor"
    Public Const _SumAllRow_TbRizKosor = "SumAllRow_TbRizKosor"
    Public Const _SumMashmolKosor_TbRizKosor = "SumMashmolKosor_TbRizKosor"
    Public Const _ID_TbHeaderFormFiveOne = "ID_TbHeaderFormFiveOne"
    Public Const _ID_TBRizKosor_Transfer = "ID_TBRizKosor_Transfer"

    ''' <summary>
    ''' Physical column names, paired one-to-one with the logical block above through
    ''' Get_ColumnName. For example, _Hoghogh_TbRizKosor maps to "Col1016". The numbers run from
    ''' Col1013 to Col1029 in the same order as the logical constants.
    ''' </summary>
    Public Const _Col_ID_TBRizKosor = "Col1013"
    Public Const _Col_Year_TbRizKosor = "Col1014"
    Public Const _Col_Month_TbRizKosor = "Col1015"
    Public Const _Col_Hoghogh_TbRizKosor = "Col1016"
    Public Const _Col_Mazaya_TbRizKosor = "Col1017"
    Public Const _Col_SumRowHoghoghMazaya_TbRizKosor = "Col1018"
    Public Const _Col_MostakhdemKosorCurrent_TbRizKosor = "Col1019"
    Public Const _Col_MostakhdemKosorLast_TbRizKosor = "Col1020"
    Public Const _Col_KarfarmaKosorCurrent_TbRizKosor = "Col1021"
    Public Const _Col_KarfarmaKosorLast_TbRizKosor = "Col1022"
    Public Const _Col_FirstMogharari_TbRizKosor = "Col1023"
    Public Const _Col_TOneM72Current_TbRizKosor = "Col1024"
    Public Const _Col_TOneM72KosorLast_TbRizKosor = "Col1025"
    Public Const _Col_SumAllRow_TbRizKosor = "Col1026"
    Public Const _Col_SumMashmolKosor_TbRizKosor = "Col1027"
    Public Const _Col_ID_TbHeaderFormFiveOne = "Col1028"
    Public Const _Col_ID_TBRizKosor_Transfer = "Col1029"

    ''' <summary>
    ''' Builds the schema immediately, so every new instance already has all seventeen columns
    ''' before any row is added.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub


    ''' <summary>
    ''' Adds the seventeen columns in constant order, all typed Int64. It is Public but not
    ''' idempotent: DataColumnCollection.Add throws DuplicateNameException if a column name already
    ''' exists, so a second call on a constructed instance fails on the first column.
    ''' </summary>
    Public Sub BuildTable()
        Dim varCol As DataColumn


        ' The ID column gets no DefaultValue, so a new row holds DBNull here until a value is
        ' assigned, unlike every other column.
        varCol = New DataColumn(_ID_TBRizKosor, System.Type.GetType("System.Int64"))
        Columns.Add(varCol)

        ' A DefaultValue of 0 means NewRow yields 0 rather than DBNull for this column, so code
        ' summing or comparing these fields can read them without null checks.
        varCol = New DataColumn(_Year_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_Month_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_Hoghogh_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_Mazaya_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_SumRowHoghoghMazaya_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_MostakhdemKosorCurrent_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_MostakhdemKosorLast_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_KarfarmaKosorCurrent_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_KarfarmaKosorLast_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_FirstMogharari_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_TOneM72Current_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_TOneM72KosorLast_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_SumAllRow_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_SumMashmolKosor_TbRizKosor, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        ' The header link column also defaults to 0, so a row added without a header id still
        ' carries 0 rather than DBNull.
        varCol = New DataColumn(_ID_TbHeaderFormFiveOne, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

        varCol = New DataColumn(_ID_TBRizKosor_Transfer, System.Type.GetType("System.Int64")) With {
            .DefaultValue = 0
        }
        Columns.Add(varCol)

    End Sub

    ''' <summary>
    ''' Carries one row's values as plain Long fields, each starting at 0, and needs no DataTable.
    ''' Field names repeat the logical constants, so the two lists have to change together.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TBRizKosor As Long = 0
        Public _Year_TbRizKosor As Long = 0
        Public _Month_TbRizKosor As Long = 0
        Public _Hoghogh_TbRizKosor As Long = 0
        Public _Mazaya_TbRizKosor As Long = 0
        Public _SumRowHoghoghMazaya_TbRizKosor As Long = 0
        Public _MostakhdemKosorCurrent_TbRizKosor As Long = 0
        Public _MostakhdemKosorLast_TbRizKosor As Long = 0
        Public _KarfarmaKosorCurrent_TbRizKosor As Long = 0
        Public _KarfarmaKosorLast_TbRizKosor As Long = 0
        Public _FirstMogharari_TbRizKosor As Long = 0
        Public _TOneM72Current_TbRizKosor As Long = 0
        Public _TOneM72KosorLast_TbRizKosor As Long = 0
        Public _SumAllRow_TbRizKosor As Long = 0
        Public _SumMashmolKosor_TbRizKosor As Long = 0
        Public _ID_TbHeaderFormFiveOne As Long = 0
        Public _ID_TBRizKosor_Transfer As Long = 0
        ''' <summary>
        ''' Per-field flags starting at _No, one for each of the fifteen columns in the insert
        ''' lists. No flag exists for _ID_TBRizKosor or _ID_TbHeaderFormFiveOne.
        ''' </summary>
        Public _Update_Year_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Month_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Hoghogh_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Mazaya_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumRowHoghoghMazaya_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MostakhdemKosorCurrent_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MostakhdemKosorLast_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_KarfarmaKosorCurrent_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_KarfarmaKosorLast_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FirstMogharari_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TOneM72Current_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TOneM72KosorLast_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumAllRow_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumMashmolKosor_TbRizKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TBRizKosor_Transfer As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
    ''' <summary>
    ''' Returns 18 for every one of the seventeen logical names. Lookup is by logical name only, so
    ''' passing a physical name such as "Col1016" falls through to the default.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        ' Never assigned, so it keeps the Integer default of 0. Any name not listed, including an
        ' empty string, returns 0.
        Dim _MaxLength As Integer
        Select Case _ColumnName
            Case _ID_TBRizKosor
                Return 18
            Case _Year_TbRizKosor
                Return 18
            Case _Month_TbRizKosor
                Return 18
            Case _Hoghogh_TbRizKosor
                Return 18
            Case _Mazaya_TbRizKosor
                Return 18
            Case _SumRowHoghoghMazaya_TbRizKosor
                Return 18
            Case _MostakhdemKosorCurrent_TbRizKosor
                Return 18
            Case _MostakhdemKosorLast_TbRizKosor
                Return 18
            Case _KarfarmaKosorCurrent_TbRizKosor
                Return 18
            Case _KarfarmaKosorLast_TbRizKosor
                Return 18
            Case _FirstMogharari_TbRizKosor
                Return 18
            Case _TOneM72Current_TbRizKosor
                Return 18
            Case _TOneM72KosorLast_TbRizKosor
                Return 18
            Case _SumAllRow_TbRizKosor
                Return 18
            Case _SumMashmolKosor_TbRizKosor
                Return 18
            Case _ID_TbHeaderFormFiveOne
                Return 18
            Case _ID_TBRizKosor_Transfer
                Return 18

        End Select
        ' Reached only when no Case matched, so the result is 0.
        Return _MaxLength
    End Function

    ''' <summary>
    ''' Translates a logical column name into its physical ColNNNN name. For example,
    ''' "Year_TbRizKosor" returns "Col1014", and "ID_TbHeaderFormFiveOne" returns "Col1028".
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

        Select Case _ColumnName
            Case _ID_TBRizKosor
                Return _Col_ID_TBRizKosor
            Case _Year_TbRizKosor
                Return _Col_Year_TbRizKosor
            Case _Month_TbRizKosor
                Return _Col_Month_TbRizKosor
            Case _Hoghogh_TbRizKosor
                Return _Col_Hoghogh_TbRizKosor
            Case _Mazaya_TbRizKosor
                Return _Col_Mazaya_TbRizKosor
            Case _SumRowHoghoghMazaya_TbRizKosor
                Return _Col_SumRowHoghoghMazaya_TbRizKosor
            Case _MostakhdemKosorCurrent_TbRizKosor
                Return _Col_MostakhdemKosorCurrent_TbRizKosor
            Case _MostakhdemKosorLast_TbRizKosor
                Return _Col_MostakhdemKosorLast_TbRizKosor
            Case _KarfarmaKosorCurrent_TbRizKosor
                Return _Col_KarfarmaKosorCurrent_TbRizKosor
            Case _KarfarmaKosorLast_TbRizKosor
                Return _Col_KarfarmaKosorLast_TbRizKosor
            Case _FirstMogharari_TbRizKosor
                Return _Col_FirstMogharari_TbRizKosor
            Case _TOneM72Current_TbRizKosor
                Return _Col_TOneM72Current_TbRizKosor
            Case _TOneM72KosorLast_TbRizKosor
                Return _Col_TOneM72KosorLast_TbRizKosor
            Case _SumAllRow_TbRizKosor
                Return _Col_SumAllRow_TbRizKosor
            Case _SumMashmolKosor_TbRizKosor
                Return _Col_SumMashmolKosor_TbRizKosor
            Case _ID_TbHeaderFormFiveOne
                Return _Col_ID_TbHeaderFormFiveOne
            Case _ID_TBRizKosor_Transfer
                Return _Col_ID_TBRizKosor_Transfer
        End Select
        ' An unknown logical name, or a physical name passed by mistake, returns String.Empty
        ' rather than throwing. A caller splicing the result into SQL therefore gets an empty
        ' column reference.
        Return String.Empty
    End Function

    ''' <summary>
    ''' Builds a column list for one SQL usage, chosen by the enum value. Every case joins its
    ''' entries with commas and leaves no trailing comma, so the caller wraps the result in its own
    ''' SELECT or INSERT text.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' Starts empty and stays empty for any enum value without a Case, so the function returns
        ' String.Empty for those.
        Dim _SqlCommand As String = String.Empty

        Select Case _Var_Type_Value_Return_Select
            ' Physical names for an INSERT column list. It leaves out both _Col_ID_TBRizKosor and
            ' _Col_ID_TbHeaderFormFiveOne, so it holds fifteen columns, and a matching value list
            ' must follow this exact order.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _SqlCommand &= _Col_Year_TbRizKosor & ","
                _SqlCommand &= _Col_Month_TbRizKosor & ","
                _SqlCommand &= _Col_Hoghogh_TbRizKosor & ","
                _SqlCommand &= _Col_Mazaya_TbRizKosor & ","
                _SqlCommand &= _Col_SumRowHoghoghMazaya_TbRizKosor & ","
                _SqlCommand &= _Col_MostakhdemKosorCurrent_TbRizKosor & ","
                _SqlCommand &= _Col_MostakhdemKosorLast_TbRizKosor & ","
                _SqlCommand &= _Col_KarfarmaKosorCurrent_TbRizKosor & ","
                _SqlCommand &= _Col_KarfarmaKosorLast_TbRizKosor & ","
                _SqlCommand &= _Col_FirstMogharari_TbRizKosor & ","
                _SqlCommand &= _Col_TOneM72Current_TbRizKosor & ","
                _SqlCommand &= _Col_TOneM72KosorLast_TbRizKosor & ","
                _SqlCommand &= _Col_SumAllRow_TbRizKosor & ","
                _SqlCommand &= _Col_SumMashmolKosor_TbRizKosor & ","
                _SqlCommand &= _Col_ID_TBRizKosor_Transfer
            ' Emits exactly the same fifteen physical names, in the same order, as _Insert_Header.
            ' Edits to one case must be copied to the other to keep them identical.
            Case ClsGlobal._Type_Value_Return._insert_Value
                _SqlCommand &= _Col_Year_TbRizKosor & ","
                _SqlCommand &= _Col_Month_TbRizKosor & ","
                _SqlCommand &= _Col_Hoghogh_TbRizKosor & ","
                _SqlCommand &= _Col_Mazaya_TbRizKosor & ","
                _SqlCommand &= _Col_SumRowHoghoghMazaya_TbRizKosor & ","
                _SqlCommand &= _Col_MostakhdemKosorCurrent_TbRizKosor & ","
                _SqlCommand &= _Col_MostakhdemKosorLast_TbRizKosor & ","
                _SqlCommand &= _Col_KarfarmaKosorCurrent_TbRizKosor & ","
                _SqlCommand &= _Col_KarfarmaKosorLast_TbRizKosor & ","
                _SqlCommand &= _Col_FirstMogharari_TbRizKosor & ","
                _SqlCommand &= _Col_TOneM72Current_TbRizKosor & ","
                _SqlCommand &= _Col_TOneM72KosorLast_TbRizKosor & ","
                _SqlCommand &= _Col_SumAllRow_TbRizKosor & ","
                _SqlCommand &= _Col_SumMashmolKosor_TbRizKosor & ","
                _SqlCommand &= _Col_ID_TBRizKosor_Transfer

            ' Uses the logical names qualified by the literal Tb75, not the ColNNNN names, with
            ' ID_TbHeaderFormFiveOne second. A caller reading columns by position depends on this
            ' order.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _SqlCommand &= "Tb75.ID_TBRizKosor,"
                _SqlCommand &= "Tb75.ID_TbHeaderFormFiveOne,"
                _SqlCommand &= "Tb75.Year_TbRizKosor,"
                _SqlCommand &= "Tb75.Month_TbRizKosor,"
                _SqlCommand &= "Tb75.Hoghogh_TbRizKosor,"
                _SqlCommand &= "Tb75.Mazaya_TbRizKosor,"
                _SqlCommand &= "Tb75.SumRowHoghoghMazaya_TbRizKosor,"
                _SqlCommand &= "Tb75.MostakhdemKosorCurrent_TbRizKosor,"
                _SqlCommand &= "Tb75.MostakhdemKosorLast_TbRizKosor,"
                _SqlCommand &= "Tb75.KarfarmaKosorCurrent_TbRizKosor,"
                _SqlCommand &= "Tb75.KarfarmaKosorLast_TbRizKosor,"
                _SqlCommand &= "Tb75.FirstMogharari_TbRizKosor,"
                _SqlCommand &= "Tb75.TOneM72Current_TbRizKosor,"
                _SqlCommand &= "Tb75.TOneM72KosorLast_TbRizKosor,"
                _SqlCommand &= "Tb75.SumAllRow_TbRizKosor,"
                _SqlCommand &= "Tb75.SumMashmolKosor_TbRizKosor,"
                _SqlCommand &= "Tb75.ID_TBRizKosor_Transfer"
            ' The ID column stays a plain column with an alias. Each of the other sixteen columns
            ' is wrapped by ClsGlobal._GetString_DecryptByPassPhrase, which receives the source
            ' expression and its logical name.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _SqlCommand &= "Tb75.ID_TBRizKosor as ID_TBRizKosor,"
                ' Each wrapped item passes the qualified source column first and the logical
                ' constant second, with the same fixed trailing arguments on every line. The
                ' result is followed by a comma, except on the last entry.
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Year_TbRizKosor", _Year_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Month_TbRizKosor", _Month_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Hoghogh_TbRizKosor", _Hoghogh_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Mazaya_TbRizKosor", _Mazaya_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.SumRowHoghoghMazaya_TbRizKosor", _SumRowHoghoghMazaya_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.MostakhdemKosorCurrent_TbRizKosor", _MostakhdemKosorCurrent_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.MostakhdemKosorLast_TbRizKosor", _MostakhdemKosorLast_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.KarfarmaKosorCurrent_TbRizKosor", _KarfarmaKosorCurrent_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.KarfarmaKosorLast_TbRizKosor", _KarfarmaKosorLast_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.FirstMogharari_TbRizKosor", _FirstMogharari_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.TOneM72Current_TbRizKosor", _TOneM72Current_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.TOneM72KosorLast_TbRizKosor", _TOneM72KosorLast_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.SumAllRow_TbRizKosor", _SumAllRow_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.SumMashmolKosor_TbRizKosor", _SumMashmolKosor_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' In this case ID_TbHeaderFormFiveOne comes second-to-last, while _Select_Header
                ' puts it second. The two lists return the same columns in different orders, so
                ' reads by position differ between them.
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.ID_TbHeaderFormFiveOne", _ID_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.ID_TBRizKosor_Transfer", _ID_TBRizKosor_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' Physical names without aliases, in the same order as _Select_Header: Col1013, then
            ' Col1028, then Col1014 through Col1027, then Col1029. The result set therefore
            ' carries the ColNNNN names, not the DataTable's logical names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _SqlCommand &= "Tb75.Col1013,"
                _SqlCommand &= "Tb75.Col1028,"
                _SqlCommand &= "Tb75.Col1014,"
                _SqlCommand &= "Tb75.Col1015,"
                _SqlCommand &= "Tb75.Col1016,"
                _SqlCommand &= "Tb75.Col1017,"
                _SqlCommand &= "Tb75.Col1018,"
                _SqlCommand &= "Tb75.Col1019,"
                _SqlCommand &= "Tb75.Col1020,"
                _SqlCommand &= "Tb75.Col1021,"
                _SqlCommand &= "Tb75.Col1022,"
                _SqlCommand &= "Tb75.Col1023,"
                _SqlCommand &= "Tb75.Col1024,"
                _SqlCommand &= "Tb75.Col1025,"
                _SqlCommand &= "Tb75.Col1026,"
                _SqlCommand &= "Tb75.Col1027,"
                _SqlCommand &= "Tb75.Col1029"
            ' Aliases each physical column to its logical name. For example, "Tb75.Col1016 as
            ' Hoghogh_TbRizKosor" makes the result columns match the names created by BuildTable.
            ' Here Col1028 comes second-to-last, not second.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _SqlCommand &= "Tb75.Col1013 as ID_TBRizKosor,"
                _SqlCommand &= "Tb75.Col1014 as Year_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1015 as Month_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1016 as Hoghogh_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1017 as Mazaya_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1018 as SumRowHoghoghMazaya_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1019 as MostakhdemKosorCurrent_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1020 as MostakhdemKosorLast_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1021 as KarfarmaKosorCurrent_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1022 as KarfarmaKosorLast_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1023 as FirstMogharari_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1024 as TOneM72Current_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1025 as TOneM72KosorLast_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1026 as SumAllRow_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1027 as SumMashmolKosor_TbRizKosor,"
                _SqlCommand &= "Tb75.Col1028 as ID_TbHeaderFormFiveOne,"
                _SqlCommand &= "Tb75.Col1029 as ID_TBRizKosor_Transfer"
            ' Same wrapping as the decrypt header case, but it reads the physical ColNNNN columns
            ' and passes each logical constant as the second argument, so the output order matches
            ' _Select_Source_By_Caption.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' The ID column is aliased directly and is the only entry not passed through the
                ' decrypt helper.
                _SqlCommand &= "Tb75.Col1013 as ID_TBRizKosor,"
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1014", _Year_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1015", _Month_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1016", _Hoghogh_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1017", _Mazaya_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1018", _SumRowHoghoghMazaya_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1019", _MostakhdemKosorCurrent_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1020", _MostakhdemKosorLast_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1021", _KarfarmaKosorCurrent_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1022", _KarfarmaKosorLast_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1023", _FirstMogharari_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1024", _TOneM72Current_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1025", _TOneM72KosorLast_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1026", _SumAllRow_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1027", _SumMashmolKosor_TbRizKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1028", _ID_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb75.Col1029", _ID_TBRizKosor_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select

        ' Returns the accumulated list. It holds seventeen entries for each select case, fifteen
        ' for each insert case, and is empty for any other enum value.
        Return _SqlCommand
    End Function

End Class
