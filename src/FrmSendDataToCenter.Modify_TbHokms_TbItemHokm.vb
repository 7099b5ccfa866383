' Copies TbHokms rows with their TbItemHokm children, and TbFiBedehiKosor rows, between the local
' database and the transfer store at _StrPath. The form's _Type_DataTrasfer sets the direction.
' When sending, rows are read locally and inserted into the store with their own ids. Otherwise
' rows are read from the store and matched locally by parent id plus the source id kept in a
' _Transfer field, then updated on exactly one match or inserted if not. _Modify_TbHokms calls
' _Modify_TbItemHokm per ruling row with the source and target TbHokms ids, progress goes to
' bgwMain through shared counters, and each method returns False if any insert or update failed.
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports Janus.Windows.GridEX
Imports misarel.ClsGlobal
Imports System.Net.Mail
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient

Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The _Send ids filter the source query by header and person, and the _Receive ids become the
    ''' parent keys of rows written locally when receiving. If both header ids are -1 nothing is
    ''' read and a single 1/1 progress step is reported. Returns True only if every ruling row and
    ''' its items were written.
    ''' </summary>
    Function _Modify_TbHokms(ByVal _var_NSerial_Prs_Send As Long, ByVal _var_NSerial_Prs_Receive As Long, ByVal _var_NSerial_TbHBedehiKosor_Send As Long, ByVal _var_NSerial_TbHBedehiKosor_Receive As Long) As Boolean

        Dim _Return As Boolean = True
        ' _Return is reassigned for each row, so _Failed keeps a failure from an earlier row from
        ' being hidden by a later success.
        Dim _Failed As Boolean = False

        Dim _Serial_Hokms As Long
        Dim _Var As Long

        ' The copy runs when either header id is set, but the query below filters only by the
        ' _Send ids.
        If _var_NSerial_TbHBedehiKosor_Send <> -1 Or _var_NSerial_TbHBedehiKosor_Receive <> -1 Then

            _Serial_Hokms = -1
            _Var = -1
            Dim infoTable As New ClsTbHokms.InfoTable
            infoTable._ID_TbHBedehiKosor = _var_NSerial_TbHBedehiKosor_Send
            infoTable._Id_TbPrs = _var_NSerial_Prs_Send
            Dim ClsTbHokms As New ClsTbHokmsAccess
            ' Reads from the local database when sending (type None, empty path), and otherwise
            ' from the _Type_DataTrasfer store at _StrPath.
            Dim _ClsTbHokms As ClsTbHokms = ClsTbHokms._Search(infoTable, IIf(_Type_DataTrasfer = _TypeDataBase.Send, _TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = _TypeDataBase.Send, String.Empty, _StrPath), Nothing)

            _Current_SubTable = 0
            _Max_subTable = _ClsTbHokms.Rows.Count
            For Each dr As DataRow In _ClsTbHokms.Rows
                ' Reset for each ruling because the record counter is reused for that ruling's
                ' items.
                _Current_Record = 0

                infoTable = New ClsTbHokms.InfoTable

                ' Each column is copied only when it is not null, so a null column leaves the
                ' field as a new InfoTable holds it.
                If Not IsDBNull(dr("Azaadegi")) Then infoTable._Azaadegi = dr("Azaadegi")
                If Not IsDBNull(dr("DtEjra")) Then infoTable._DtEjra = dr("DtEjra")
                If Not IsDBNull(dr("DtRegister")) Then infoTable._DtRegister = dr("DtRegister")
                If Not IsDBNull(dr("DtSodor")) Then infoTable._DtSodor = dr("DtSodor")
                If Not IsDBNull(dr("Goroh")) Then infoTable._Goroh = dr("Goroh")
                If Not IsDBNull(dr("Goroh_Past")) Then infoTable._Goroh_Past = dr("Goroh_Past")
                If Not IsDBNull(dr("GorohErfaghi")) Then infoTable._GorohErfaghi = dr("GorohErfaghi")
                If Not IsDBNull(dr("GorohTashvighi")) Then infoTable._GorohTashvighi = dr("GorohTashvighi")
                If Not IsDBNull(dr("HozorJebhe")) Then infoTable._HozorJebhe = dr("HozorJebhe")
                If Not IsDBNull(dr("ID_TbUser")) Then infoTable._Id_TbUser = dr("ID_TbUser")
                If Not IsDBNull(dr("JanbAZI")) Then infoTable._JanbAZI = dr("JanbAZI")
                If Not IsDBNull(dr("Madrak")) Then infoTable._Madrak = dr("Madrak")
                If Not IsDBNull(dr("Maghta")) Then infoTable._Maghta = dr("Maghta")
                If Not IsDBNull(dr("Mah")) Then infoTable._Mah = dr("Mah")
                If Not IsDBNull(dr("Mantagheh")) Then infoTable._Mantagheh = dr("Mantagheh")
                If Not IsDBNull(dr("olad")) Then infoTable._olad = dr("olad")
                If Not IsDBNull(dr("Ostan")) Then infoTable._Ostan = dr("Ostan")
                If Not IsDBNull(dr("Paye")) Then infoTable._Paye = dr("Paye")
                If Not IsDBNull(dr("Post")) Then infoTable._Post = dr("Post")
                If Not IsDBNull(dr("RASTEH")) Then infoTable._RASTEH = dr("RASTEH")
                If Not IsDBNull(dr("Reshte_Madrak")) Then infoTable._Reshte_Madrak = dr("Reshte_Madrak")
                If Not IsDBNull(dr("Reshteh_Shoghli")) Then infoTable._Reshteh_Shoghli = dr("Reshteh_Shoghli")
                ' The column RotbeShoghli is stored in the field _Rotbe.
                If Not IsDBNull(dr("RotbeShoghli")) Then infoTable._Rotbe = dr("RotbeShoghli")
                If Not IsDBNull(dr("Roz")) Then infoTable._Roz = dr("Roz")
                If Not IsDBNull(dr("Sal")) Then infoTable._Sal = dr("Sal")
                If Not IsDBNull(dr("Serial")) Then infoTable._Serial = dr("Serial")
                If Not IsDBNull(dr("Sharh")) Then infoTable._Sharh = dr("Sharh")
                If Not IsDBNull(dr("SnHokm")) Then infoTable._SnHokm = dr("SnHokm")
                If Not IsDBNull(dr("SnPost")) Then infoTable._SnPost = dr("SnPost")
                If Not IsDBNull(dr("State")) Then infoTable._State = dr("State")
                If Not IsDBNull(dr("Taahol")) Then infoTable._Taahol = dr("Taahol")
                If Not IsDBNull(dr("TypeEstekhdam")) Then infoTable._TypeEstekhdam = dr("TypeEstekhdam")
                If Not IsDBNull(dr("TypeHokm")) Then infoTable._TypeHokm = dr("TypeHokm")
                If Not IsDBNull(dr("TypeIsar")) Then infoTable._TypeIsar = dr("TypeIsar")
                If Not IsDBNull(dr("Vahed")) Then infoTable._Vahed = dr("Vahed")
                If Not IsDBNull(dr("Zarib_Sanavati")) Then infoTable._Zarib_Sanavati = dr("Zarib_Sanavati")

                If _Type_DataTrasfer = _TypeDataBase.Send Then
                    If Not IsDBNull(dr("Id_TbHokms")) Then infoTable._Id_TbHokms = dr("Id_TbHokms")
                    If Not IsDBNull(dr("ID_TbHBedehiKosor")) Then infoTable._ID_TbHBedehiKosor = dr("ID_TbHBedehiKosor")

                    infoTable._Id_TbPrs = _var_NSerial_Prs_Send
                    ' _Serial_Hokms keeps the source ruling id used to find its items, while _Var
                    ' receives the id returned by the insert, or -1 on failure.
                    _Serial_Hokms = infoTable._Id_TbHokms

                    Dim cls As New ClsTbHokmsAccess
                    _Var = cls._Insert(infoTable, _TypeDataBase.Send, _StrPath)

                    _Return = Not _Var = -1
                Else
                    ' The source id goes into _Id_TbHokms_Transfer, so a later run with the same
                    ' data can find this row again rather than add a second copy.
                    If Not IsDBNull(dr("Id_TbHokms")) Then infoTable._Id_TbHokms_Transfer = dr("Id_TbHokms")
                    _Serial_Hokms = infoTable._Id_TbHokms_Transfer

                    infoTable._Id_TbPrs = _var_NSerial_Prs_Receive
                    infoTable._ID_TbHBedehiKosor = _var_NSerial_TbHBedehiKosor_Receive

                    Dim ClsTbHokmsInfoTable As New ClsTbHokms.InfoTable
                    ClsTbHokmsInfoTable._ID_TbHBedehiKosor = infoTable._ID_TbHBedehiKosor
                    ClsTbHokmsInfoTable._Id_TbHokms_Transfer = infoTable._Id_TbHokms_Transfer
                    Dim TbHokms As New ClsTbHokmsAccess
                    ' Looks for a local row already received under this header with this source
                    ' id. A repeat run finds one match and updates it in place, while zero
                    ' matches, or more than one, fall through to an insert.
                    Dim CleTbHokms As ClsTbHokms = TbHokms._Search(ClsTbHokmsInfoTable, _TypeDataBase.None, "", Nothing)
                    If CleTbHokms.Rows.Count = 1 Then
                        ' _Var becomes the existing local id, so the items below attach to that
                        ' row.
                        infoTable._Id_TbHokms = CleTbHokms.Rows(0)("Id_TbHokms")
                        _Var = infoTable._Id_TbHokms
                        Dim cls As New ClsTbHokmsAccess
                        _Return = cls._Update(infoTable)
                    Else
                        Dim cls As New ClsTbHokmsAccess
                        _Var = cls._Insert(infoTable, _TypeDataBase.None, "")
                        _Return = Not _Var = -1
                    End If
                End If

                If _Return Then
                    ' Items are copied only after their ruling was written. They are read by the
                    ' source id and attached to _Var, so at this point the result equals the item
                    ' copy's result.
                    _Return = IIf((_Modify_TbItemHokm(_Serial_Hokms, _Var) = False), False, _Return)
                End If
                If Not _Return Then _Failed = True
                _Current_SubTable += 1
                ' Passes the row count as the progress value and the total as the user state.
                bgwMain.ReportProgress(_Current_SubTable, _Max_subTable)
            Next

        Else
            ' With no header, one step of 1/1 is still reported so the progress display moves on.
            _Current_SubTable += 1
            _Max_subTable = 1
            bgwMain.ReportProgress(_Current_SubTable, _Max_subTable)

        End If
        Return _Return And Not _Failed
    End Function

    ''' <summary>
    ''' Copies the TbFiBedehiKosor rows under one header and one TbDBedehiKosor row, with the same
    ''' send/receive pattern as _Modify_TbHokms but no child table. The loop keeps going after a
    ''' failure, and the And _Return chain keeps the result False from then on.
    ''' </summary>
    Function _Modify_TbFiBedehiKosor(ByVal _var_NSerial_TbHBedehiKosor_Send As Long, ByVal _var_NSerial_TbHBedehiKosor_Receive As Long, ByVal _var_NSerial_TbDBedehiKosor_Send As Long, ByVal _NSerial_TbDBedehiKosor_Receive As Long) As Boolean
        Dim _Return As Boolean = True

        If _var_NSerial_TbHBedehiKosor_Send <> -1 Or _var_NSerial_TbHBedehiKosor_Receive <> -1 Then

            Dim infoTable As New ClsTbFiBedehiKosorData.infoTable
            infoTable._ID_TbHBedehiKosor = _var_NSerial_TbHBedehiKosor_Send
            infoTable._ID_TbDBedehiKosor = _var_NSerial_TbDBedehiKosor_Send
            Dim ClsTbFiBedehiKosor As New ClsTbFiBedehiKosorAccess
            ' This access class takes the filter second and the source type and path last, unlike
            ' the other two searches here.
            Dim _ClsTbFiBedehiKosor As ClsTbFiBedehiKosorData = ClsTbFiBedehiKosor._Search(infoTable, Nothing, IIf(_Type_DataTrasfer = _TypeDataBase.Send, _TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = _TypeDataBase.Send, String.Empty, _StrPath))

            _Current_Record = 0
            _Max_Record = _ClsTbFiBedehiKosor.Rows.Count
            For Each dr As DataRow In _ClsTbFiBedehiKosor.Rows
                infoTable = New ClsTbFiBedehiKosorData.infoTable

                If Not IsDBNull(dr("FiGhest")) Then infoTable._FiGhest = dr("FiGhest")
                If Not IsDBNull(dr("ID_TbUser")) Then infoTable._ID_TbUser = dr("ID_TbUser")
                If Not IsDBNull(dr("Mabna")) Then infoTable._Mabna = dr("Mabna")
                If Not IsDBNull(dr("Nerkh")) Then infoTable._Nerkh = dr("Nerkh")
                If Not IsDBNull(dr("Sharh_TbFiBedehiKosor")) Then infoTable._Sharh_TbFiBedehiKosor = dr("Sharh_TbFiBedehiKosor")
                If Not IsDBNull(dr("Sahm_Mostakhdem")) Then infoTable._Sahm_Mostakhdem = dr("Sahm_Mostakhdem")
                ' _Update_Sahm_Karfarma is set to _Yes for every row, whether or not Sahm_Karfarma
                ' itself is null.
                infoTable._Update_Sahm_Karfarma = _Updated._Yes
                If Not IsDBNull(dr("Sahm_Karfarma")) Then infoTable._Sahm_Karfarma = dr("Sahm_Karfarma")
                If Not IsDBNull(dr("TedadGhest")) Then infoTable._TedadGhest = dr("TedadGhest")

                If _Type_DataTrasfer = _TypeDataBase.Send Then
                    If Not IsDBNull(dr("ID_TbFiBedehiKosor")) Then infoTable._ID_TbFiBedehiKosor = dr("ID_TbFiBedehiKosor")
                    If Not IsDBNull(dr("ID_TbHBedehiKosor")) Then infoTable._ID_TbHBedehiKosor = dr("ID_TbHBedehiKosor")

                    ' When sending, the detail parent id comes from the argument, while
                    ' ID_TbHBedehiKosor is taken from the source row.
                    infoTable._ID_TbDBedehiKosor = _var_NSerial_TbDBedehiKosor_Send
                    Dim Cls As New ClsTbFiBedehiKosorAccess
                    _Return = (Cls._Insert(infoTable, _TypeDataBase.Send, _StrPath) <> -1) And _Return
                Else
                    If Not IsDBNull(dr("ID_TbFiBedehiKosor")) Then infoTable._ID_TbFiBedehiKosor_Transfer = dr("ID_TbFiBedehiKosor")

                    infoTable._ID_TbHBedehiKosor = _var_NSerial_TbHBedehiKosor_Receive
                    infoTable._ID_TbDBedehiKosor = _NSerial_TbDBedehiKosor_Receive
                    Dim _ClsTbFiBedehiKosorData As New ClsTbFiBedehiKosorData.infoTable
                    _ClsTbFiBedehiKosorData._ID_TbHBedehiKosor = infoTable._ID_TbHBedehiKosor
                    _ClsTbFiBedehiKosorData._ID_TbDBedehiKosor = infoTable._ID_TbDBedehiKosor
                    _ClsTbFiBedehiKosorData._ID_TbFiBedehiKosor_Transfer = infoTable._ID_TbFiBedehiKosor_Transfer
                    Dim ClsTbFiBedehiKosorAccess As New ClsTbFiBedehiKosorAccess
                    ' Matches on header, detail and source id together, and updates only when
                    ' exactly one local row fits.
                    Dim _Result As ClsTbFiBedehiKosorData = ClsTbFiBedehiKosorAccess._Search(_ClsTbFiBedehiKosorData, Nothing, _TypeDataBase.None, "")
                    If _Result.Rows.Count = 1 Then
                        infoTable._ID_TbFiBedehiKosor = _Result.Rows(0)("ID_TbFiBedehiKosor")
                        Dim Cls As New ClsTbFiBedehiKosorAccess
                        _Return = Cls._Update(infoTable) And _Return
                    Else
                        Dim Cls As New ClsTbFiBedehiKosorAccess
                        _Return = (Cls._Insert(infoTable, _TypeDataBase.None, "") <> -1) And _Return
                    End If
                End If

                _Current_Record += 1
                bgwMain.ReportProgress(_Current_Record, _Max_Record)
            Next
        Else
            ' No header means nothing is read, and a single 1/1 progress step is reported.
            _Current_Record += 1
            _Max_Record = 1
            bgwMain.ReportProgress(_Current_Record, _Max_Record)

        End If

        Return _Return
    End Function

    ''' <summary>
    ''' _Var_NSerial_TbHokms_Send is the source ruling id used as the filter, and
    ''' _Var_NSerial_TbHokms_Receive is the local ruling id that received items are attached to.
    ''' When sending the second id is not used, and each item keeps the Id_TbHokm read from its
    ''' source row.
    ''' </summary>
    Function _Modify_TbItemHokm(ByVal _Var_NSerial_TbHokms_Send As Long, ByVal _Var_NSerial_TbHokms_Receive As Long) As Boolean
        Dim _Return As Boolean = True
        ' -1 means the parent ruling has no usable id, so only progress is reported.
        If _Var_NSerial_TbHokms_Send <> -1 Then
            _Current_Record = 0
            Dim infoTable As New ClsTbItemHokm.InfoTable
            infoTable._ID_TbHokm = _Var_NSerial_TbHokms_Send
            Dim ClsTbItemHokm As New ClsTbItemHokmAccess
            Dim _ClsTbItemHokm As ClsTbItemHokm = ClsTbItemHokm._Search(infoTable, IIf(_Type_DataTrasfer = _TypeDataBase.Send, _TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = _TypeDataBase.Send, String.Empty, _StrPath), Nothing)

            ' Resetting _Current_Record above and setting the total here restart the record
            ' progress for each ruling's items.
            _Max_Record = _ClsTbItemHokm.Rows.Count
            For Each dr As DataRow In _ClsTbItemHokm.Rows
                infoTable = New ClsTbItemHokm.InfoTable

                If Not IsDBNull(dr("CodePardakht")) Then infoTable._CodePardakht = dr("CodePardakht")
                If Not IsDBNull(dr("FiNew")) Then infoTable._FiNew = dr("FiNew")
                If Not IsDBNull(dr("FiOld")) Then infoTable._FiOld = dr("FiOld")
                If _Type_DataTrasfer = _TypeDataBase.Send Then
                    If Not IsDBNull(dr("Id_TbHokm")) Then infoTable._ID_TbHokm = dr("Id_TbHokm")
                    If Not IsDBNull(dr("ID_TbItemHokm")) Then infoTable._ID_TbItemHokm = dr("ID_TbItemHokm")

                    Dim Cls As New ClsTbItemHokmAccess
                    ' Inserts into the transfer store, and any failed insert turns the result
                    ' False for the rest of the loop.
                    _Return = (Cls._Insert(infoTable, _TypeDataBase.Send, _StrPath) <> -1) And _Return
                Else
                    ' The source item id is kept as _ID_TbItemHokm_Transfer so the local lookup
                    ' below can recognise an item received earlier.
                    If Not IsDBNull(dr("ID_TbItemHokm")) Then infoTable._ID_TbItemHokm_Transfer = dr("ID_TbItemHokm")

                    infoTable._ID_TbHokm = _Var_NSerial_TbHokms_Receive
                    Dim ClsTbItemHokmInfoTable As New ClsTbItemHokm.InfoTable
                    ClsTbItemHokmInfoTable._ID_TbHokm = infoTable._ID_TbHokm
                    ClsTbItemHokmInfoTable._ID_TbItemHokm_Transfer = infoTable._ID_TbItemHokm_Transfer
                    Dim ClsTbItemHokmClsTbItemHokm As New ClsTbItemHokmAccess
                    Dim CleTbItemHokm As ClsTbItemHokm = ClsTbItemHokmClsTbItemHokm._Search(ClsTbItemHokmInfoTable, _TypeDataBase.None, "", Nothing)
                    ' Exactly one match is updated, and any other count leads to an insert.
                    If CleTbItemHokm.Rows.Count = 1 Then
                        infoTable._ID_TbItemHokm = CleTbItemHokm.Rows(0)("ID_TbItemHokm")
                        Dim cls As New ClsTbItemHokmAccess
                        _Return = cls._Update(infoTable) And _Return
                    Else
                        Dim cls As New ClsTbItemHokmAccess
                        _Return = (cls._Insert(infoTable, _TypeDataBase.None, "") <> -1) And _Return
                    End If
                End If
                _Current_Record += 1
                bgwMain.ReportProgress(_Current_Record, _Max_Record)
            Next
        Else
            ' _Current_Record is not reset on this path, so it continues from whatever value it
            ' already held.
            _Current_Record += 1
            bgwMain.ReportProgress(_Current_Record, 1)
        End If
        ' Reports a finished bar for this ruling. With three items the loop reports 1, 2 and 3 of
        ' 3 and this line reports 3 of 3 again. With no items the counter is 0 and 1 of 1 is
        ' reported instead.
        bgwMain.ReportProgress(IIf(_Current_Record = 0, 1, _Current_Record), IIf(_Current_Record = 0, 1, _Current_Record))
        Return _Return
    End Function

End Class
