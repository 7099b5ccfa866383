Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True when the site page in WbrMain is fully loaded and shows no error: neither the error
    ''' label nor the site's error list holds text. The automation steps submit a page only then.
    ''' </summary>
    Function _Validation() As Boolean
        If IsNothing(WbrMain.Document) OrElse WbrMain.ReadyState <> WebBrowserReadyState.Complete Then Return False
        Dim _Err As HtmlElement = WbrMain.Document.GetElementById("ContentPlaceHolder1_lblError")
        If Not IsNothing(_Err) AndAlso Not String.IsNullOrEmpty(_Err.InnerText) AndAlso _Err.InnerText.Trim <> String.Empty Then Return False
        _Err = WbrMain.Document.GetElementById("BulletedListErrors")
        If Not IsNothing(_Err) AndAlso Not String.IsNullOrEmpty(_Err.InnerText) AndAlso _Err.InnerText.Trim <> String.Empty Then Return False
        Return True
    End Function

End Class
