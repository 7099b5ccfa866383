Imports System.ComponentModel
Imports System.Reflection

Partial Public Class FrmInsertDataExcel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports the rows that Validation_File read into objView (already narrowed to
    ''' _Code_For_Validation when the dialog was called for one person). Decree files go to the
    ''' received-decree tables; every other kind of file goes, row by row, to the table of its
    ''' record class. e.Result is True when every row was stored; RunWorkerCompleted reports it.
    ''' </summary>
    Private Sub BgwRec_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BgwRec.DoWork
        Select Case _Selection
            Case _Select.Header_by_Item_Hokm_TafavotTatbigh, _
                 _Select.Header_by_Item_Hokm_Form580_DeleteAll, _Select.Header_by_Item_Hokm_Form580_UpdateAll, _
                 _Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll, _Select.Header_by_Item_Hokm_BedehiKosor_UpdateAll
                e.Result = _Import_Hokm(e)
            Case _Select.Prs
                e.Result = _Import_Table(e, GetType(ClsPrs), New ClsPrsAccess, "_Insert")
            Case _Select.Transfer
                e.Result = _Import_Table(e, GetType(ClsTbPrsEnteghalData), New ClsTbPrsEnteghalAccess, "_Insert")
            Case _Select.Maghta
                e.Result = _Import_Table(e, GetType(ClsTbMaghtaData), New ClsTbMaghtaAccess, "_Insert")
            Case _Select.Eblagh
                e.Result = _Import_Table(e, GetType(ClsTbDetailEblaghData), New ClsTbDetailEblaghAccess, "_Insert")
            Case _Select.VahedSazmani
                e.Result = _Import_Table(e, GetType(ClsTbVahedData), New ClsTbVahedAccess, "_Insert")
            Case _Select.Savabegh502
                e.Result = _Import_Table(e, GetType(ClsTbSavabegh502Data), New ClsTbSavabegh502Access, "_Insert", True)
            Case _Select.SakhtiKar
                e.Result = _Import_Table(e, GetType(ClsTbSakhtikarData), New ClsTbSakhtikarAccess, "_Insert")
            Case _Select.TempInsurance
                e.Result = _Import_Table(e, GetType(ClsTbTempInsuranceData), New ClsTbTempInsuranceAccess, "Insert", True)
            Case _Select.TempTakafol
                e.Result = _Import_Table(e, GetType(ClsTbTempTakafolData), New ClsTbTempTakafolAccess, "_Insert", True)
            Case _Select.RowHokm_Khadamat
                e.Result = _Import_Table(e, GetType(ClsTbInputRowHokm_ForForm580Data), New ClsTbInputRowHokm_ForForm580Access, "_Insert")
            Case _Select.RowHokm_Full
                e.Result = _Import_Table(e, GetType(ClsTbInputRowHokm_FullItemData), New ClsTbInputRowHokm_FullItemAccess, "_Insert")
            Case Else
                ' Tashvigh, KarbargOne(Kham) and Shenasname have no record class to store into.
                Throw New NotSupportedException("دریافت این نوع اطلاعات در نرم افزار تعریف نشده است")
        End Select
    End Sub

    ''' <summary>
    ''' The person of a personnel code, or -1 when the code is not registered.
    ''' </summary>
    Private Function _Find_Prs(ByVal _Code As String) As Long
        Dim _Info As New ClsPrs.InfoTable
        _Info._Code = _Code
        Dim _Tb As ClsPrs = New ClsPrsAccess()._Search(_Info, ClsGlobal._TypeDataBase.None, "")
        If _Tb.Rows.Count = 0 OrElse IsDBNull(_Tb.Rows(0)("ID_TbPrs")) Then Return -1
        Return CLng(_Tb.Rows(0)("ID_TbPrs"))
    End Function

    ''' <summary>
    ''' A decree file has one row per pay item: the decree's header columns, repeated, and its
    ''' payment code, amount and score. Each decree (person and serial) is stored once in the
    ''' header table and each item in the detail table, as main input (_InputType._MainInputType),
    ''' where FrmSendDataToCenter moves them (the temporary database when Local). The DeleteAll
    ''' selections first remove every decree received before for the person, the others replace
    ''' the decrees of the same serial. Rows of an unregistered code are left out and the import
    ''' is not reported as complete.
    ''' </summary>
    Private Function _Import_Hokm(ByVal e As DoWorkEventArgs) As Boolean
        Dim _Db As ClsGlobal._TypeDataBase = IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp)
        Dim _Type As ClsGlobal._type_InputHokm = CInt(ClsGlobal._InputType._MainInputType)
        Dim _Delete_All As Boolean = _Selection = _Select.Header_by_Item_Hokm_Form580_DeleteAll Or _Selection = _Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll
        Dim _Prs As New Dictionary(Of Long, Long)
        Dim _Hokms As New List(Of String)
        Dim _Ok As Boolean = True
        For _I As Integer = 0 To objView.Count - 1
            If BgwRec.CancellationPending Then
                e.Cancel = True
                Return False
            End If
            Dim _Header As New ClsTbInputHeaderAllHokmData.InfoTable
            _Fill_infoClsTbInputHeaderAllHokmData(_Header, objView(_I))
            If Not _Prs.ContainsKey(_Header._Code) Then
                _Prs(_Header._Code) = _Find_Prs(CStr(_Header._Code))
                If _Prs(_Header._Code) <> -1 And _Delete_All Then
                    Call New ClsTbInputHeaderAllHokmAccess()._Delete_By_Prs(_Prs(_Header._Code), _Type)
                    Call New ClsTbInputDetailAllHokmAccess()._Delete_By_ID_TbPrs(_Prs(_Header._Code), _Type)
                End If
            End If
            _Header._ID_TbPrs = _Prs(_Header._Code)
            If _Header._ID_TbPrs = -1 Then
                _Ok = False
                Continue For
            End If
            _Header._Type_TbInputHeaderAllHokm = _Type

            If Not _Hokms.Contains(_Header._ID_TbPrs & "/" & _Header._Serial) Then
                _Hokms.Add(_Header._ID_TbPrs & "/" & _Header._Serial)
                If Not _Delete_All Then
                    Call New ClsTbInputHeaderAllHokmAccess()._Delete_Item(New ClsTbInputHeaderAllHokmData.InfoTable With {._ID_TbPrs = _Header._ID_TbPrs, ._Serial = _Header._Serial})
                    Call New ClsTbInputDetailAllHokmAccess()._Delete_By_ID_TbPrs_Serial(_Header._ID_TbPrs, CLng(_Header._Serial), _Type)
                End If
                If New ClsTbInputHeaderAllHokmAccess()._Insert(_Header, _Db, "") = -1 Then _Ok = False
            End If

            Dim _Item As New ClsTbInputDetailAllHokmData.InfoTable
            _Item._ID_TbPrs = _Header._ID_TbPrs
            _Item._Code = _Header._Code
            _Item._Serial = CLng(_Header._Serial)
            _Item._Type_TbInputDetailAllHokm = _Type
            Dim _Value As Object = objView(_I)(ClsTbInputFiHokmBazneshastegiView._GetStringName("CodePardakht"))
            If Not IsDBNull(_Value) AndAlso IsNumeric(_Value) Then _Item._CodePardakht = CInt(_Value)
            _Value = objView(_I)(ClsTbInputFiHokmBazneshastegiView._GetStringName("Fi"))
            If Not IsDBNull(_Value) AndAlso IsNumeric(_Value) Then _Item._Fi = CLng(_Value)
            _Value = objView(_I)(ClsTbInputFiHokmBazneshastegiView._GetStringName("Score"))
            If Not IsDBNull(_Value) AndAlso IsNumeric(_Value) Then
                _Item._Score = CDbl(_Value)
                _Item._Update_Score = ClsGlobal._Updated._Yes
            End If
            If _Item._CodePardakht <> 0 AndAlso New ClsTbInputDetailAllHokmAccess()._Insert(_Item, _Db, "") = -1 Then _Ok = False
            BgwRec.ReportProgress(objView.Count, _I + 1)
        Next
        Return _Ok
    End Function

    ''' <summary>
    ''' Stores each row through the record class's access object: a column whose title the record
    ''' class knows (_GetStringName turns a title into the field's name) fills the InfoTable field of
    ''' that name and marks it for update. A person's record is found by its personnel code.
    ''' _Temp: the table is one the program reads from the temporary database when Local (form 502
    ''' records, insurance and dependants' rows in MisareleTemp.kdb), so the rows are written there.
    ''' </summary>
    Private Function _Import_Table(ByVal e As DoWorkEventArgs, ByVal _Data As Type, ByVal _Access As Object, ByVal _Insert As String, Optional ByVal _Temp As Boolean = False) As Boolean
        Dim _Info_Type As Type = Array.Find(_Data.GetNestedTypes(), Function(t) t.Name.ToLower = "infotable")
        Dim _Get_Name As MethodInfo = _Data.GetMethod("_GetStringName", BindingFlags.Public Or BindingFlags.Static)
        Dim _Flags As BindingFlags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim _Ok As Boolean = True
        For _I As Integer = 0 To objView.Count - 1
            If BgwRec.CancellationPending Then
                e.Cancel = True
                Return False
            End If
            Dim _Info As Object = Activator.CreateInstance(_Info_Type)
            For Each _Col As DataColumn In objView.Table.Columns
                Dim _Value As Object = objView(_I)(_Col.ColumnName)
                Dim _Name As Object = _Get_Name.Invoke(Nothing, New Object() {_Col.ColumnName})
                If IsDBNull(_Value) OrElse IsNothing(_Name) OrElse IsDBNull(_Name) OrElse CStr(_Name) = String.Empty Then Continue For
                Dim _Field As FieldInfo = _Info_Type.GetField("_" & CStr(_Name), _Flags)
                If IsNothing(_Field) Then Continue For
                Try
                    _Field.SetValue(_Info, If(_Field.FieldType.IsEnum, [Enum].ToObject(_Field.FieldType, CLng(Val(_Value))), Convert.ChangeType(_Value, _Field.FieldType)))
                Catch ex As Exception
                    Continue For
                End Try
                Dim _Update As FieldInfo = _Info_Type.GetField("_Update_" & CStr(_Name), _Flags)
                If Not IsNothing(_Update) Then _Update.SetValue(_Info, ClsGlobal._Updated._Yes)
            Next
            Dim _Prs As FieldInfo = _Info_Type.GetField("_ID_TbPrs", _Flags)
            Dim _Code As FieldInfo = _Info_Type.GetField("_Code", _Flags)
            If _Data IsNot GetType(ClsPrs) AndAlso Not IsNothing(_Prs) AndAlso Not IsNothing(_Code) AndAlso Val(_Prs.GetValue(_Info)) = 0 Then
                _Prs.SetValue(_Info, Convert.ChangeType(_Find_Prs(CStr(_Code.GetValue(_Info))), _Prs.FieldType))
            End If
            Dim _Args As Object() = If(_Temp, New Object() {_Info, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp)}, New Object() {_Info})
            If CLng(CallByName(_Access, _Insert, CallType.Method, _Args)) = -1 Then _Ok = False
            BgwRec.ReportProgress(objView.Count, _I + 1)
        Next
        Return _Ok
    End Function

End Class
