Partial Public Class ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess
#Region "Delete"
    ''' <summary>
    ''' تابع حذف جدول در بانک اطلاعاتی
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As Long) As Boolean
        '-------------------------------------------- Buil Instanse
        Dim _Dbtbl117 As New ClsDataBase
        '-------------------------------------------- Delete Record
        _Dbtbl117._StrSql = "Delete Tb117"
        _Dbtbl117._StrSql &= " Where Col2316=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"

        ' Must match the placeholder in the SQL text above.
        _Dbtbl117._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
        _Dbtbl117._lstParameterValue.Add(_Nserial)

        Return _Dbtbl117._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
#End Region

#Region "Delete_All_Transfer"
    ''' <summary>
    ''' تابع حذف اطلاعات انتقال بر اساس ثبت های محلی
    ''' </summary>
    ''' <param name="_Nserial">آی دی های محلی</param>
    ''' <param name="_strPath">مسیر بانک اطلاعاتی انتقال</param>
    ''' <remarks>مقدار بولین</remarks>
    Public Function _Delete_All_Transfer(ByVal _Nserial As List(Of Long), ByVal _strPath As [String]) As Boolean
        '-------------------------------------------- Buil Instanse
        Dim _Dbtbl117 As New ClsDataBase
        '-------------------------------------------- Delete Record
        _Dbtbl117._StrSql = "Delete Tb117"
        ' Col2385 is compared as stored, since _Insert with a named target writes plain values.
        If _Nserial.Count > 0 Then
        _Dbtbl117._StrSql &= " Where Col2385 not in ( "

        For i As Integer = 0 To _Nserial.Count - 1
            _Dbtbl117._StrSql &= _Nserial(i) & ","
        Next
        ' Drops the trailing comma and closes the list, so ids 5 and 9 give "5,9)"; with an
        ' empty list no condition is added and every transfer row is deleted.
        _Dbtbl117._StrSql = _Dbtbl117._StrSql.Remove(_Dbtbl117._StrSql.Length - 1, 1) & ")"
        End If

        ' Runs against the transfer database at _strPath.
        Return _Dbtbl117._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
    End Function
#End Region

End Class
