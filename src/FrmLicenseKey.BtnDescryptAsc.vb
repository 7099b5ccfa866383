Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

#Region "Event "

    ''' <summary>
    ''' Twelve handlers share this body. They differ only in which creator runs
    ''' (_Create_File_License or _Create_File_Modiran), the _Type_Descrypt value (_Asc or _AscW) and
    ''' the _Type_WebPage value. Any change to the dialog or to the write probe has to be copied
    ''' into all twelve.
    ''' </summary>
    Private Sub BtnDescryptAscBlogixLicense_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscBlogixLicense.Click
        ' A new dialog is built on every click, so no file name from an earlier command carries
        ' over.
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        ' If the dialog is cancelled, nothing is written and no message is shown.
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            ' Append mode creates the file when it is missing and keeps any existing content.
            ' Opening it here never truncates the file the user picked. If the file cannot be
            ' opened at all, the constructor throws instead of returning, and nothing in this
            ' handler catches it.
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            ' The probe stream is closed before the creator runs. This open lets other handles
            ' only read, so a second writer on the same path would be refused while it stays open.
            st.Close()
            ' Only the path is passed on. The creator opens the file itself after the probe has
            ' released it.
            _Create_File_License(SFD.FileName, ClsGlobal._Type_Descrypt._Asc, True, ClsGlobal._Type_WebPage._Blogix)
        End If


    End Sub

    ''' <summary>
    ''' Same steps as the Blogix _Asc license command. Only the encoding argument changes, to _AscW.
    ''' </summary>
    Private Sub BtnDescryptAscWBlogixLicense_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscWBlogixLicense.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            _Create_File_License(SFD.FileName, ClsGlobal._Type_Descrypt._AscW, True, ClsGlobal._Type_WebPage._Blogix)
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the Blogix license commands, with _BlogSky as the target page.
    ''' </summary>
    Private Sub BtnDescryptAscBlogskyLicense_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscBlogSkyLicense.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            _Create_File_License(SFD.FileName, ClsGlobal._Type_Descrypt._Asc, True, ClsGlobal._Type_WebPage._BlogSky)
        End If

    End Sub

    Private Sub BtnDescryptAscWBlogskyLicense_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscWBlogSkyLicense.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            _Create_File_License(SFD.FileName, ClsGlobal._Type_Descrypt._AscW, True, ClsGlobal._Type_WebPage._BlogSky)
        End If

    End Sub

    ''' <summary>
    ''' Same steps again, with _Kgsoftir as the target page. The _Asc and _AscW pair follows the
    ''' same pattern as for the other pages.
    ''' </summary>
    Private Sub BtnDescryptAscKgsoftirLicense_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscKgsoftirLicense.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            _Create_File_License(SFD.FileName, ClsGlobal._Type_Descrypt._Asc, True, ClsGlobal._Type_WebPage._Kgsoftir)
        End If

    End Sub

    Private Sub BtnDescryptAscWKgsoftirLicense_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscWKgsoftirLicense.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            _Create_File_License(SFD.FileName, ClsGlobal._Type_Descrypt._AscW, True, ClsGlobal._Type_WebPage._Kgsoftir)
        End If

    End Sub

    ''' <summary>
    ''' From here on, the same probe feeds _Create_File_Modiran instead of _Create_File_License. The
    ''' encoding and page arguments pair up exactly as in the license commands above.
    ''' </summary>
    Private Sub BtnDescryptAscBlogixModiran_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscBlogixModiran.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            ' The file has already been created, empty, by the probe if it did not exist. Whatever
            ' _Create_File_Modiran does with it starts from that state.
            _Create_File_Modiran(SFD.FileName, ClsGlobal._Type_Descrypt._Asc, True, ClsGlobal._Type_WebPage._Blogix)
        End If

    End Sub

    Private Sub BtnDescryptAscWBlogixModiran_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscWBlogixModiran.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            _Create_File_Modiran(SFD.FileName, ClsGlobal._Type_Descrypt._AscW, True, ClsGlobal._Type_WebPage._Blogix)
        End If

    End Sub

    Private Sub BtnDescryptAscBlogskyModiran_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscBlogSkyModiran.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            _Create_File_Modiran(SFD.FileName, ClsGlobal._Type_Descrypt._Asc, True, ClsGlobal._Type_WebPage._BlogSky)
        End If

    End Sub

    Private Sub BtnDescryptAscWBlogskyModiran_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscWBlogSkyModiran.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            _Create_File_Modiran(SFD.FileName, ClsGlobal._Type_Descrypt._AscW, True, ClsGlobal._Type_WebPage._BlogSky)
        End If

    End Sub

    Private Sub BtnDescryptAscKgsoftirModiran_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscKgsoftirModiran.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            _Create_File_Modiran(SFD.FileName, ClsGlobal._Type_Descrypt._Asc, True, ClsGlobal._Type_WebPage._Kgsoftir)
        End If

    End Sub

    ''' <summary>
    ''' The last combination is _AscW with _Kgsoftir for _Create_File_Modiran. Adding a page or an
    ''' encoding means adding another full copy of this handler.
    ''' </summary>
    Private Sub BtnDescryptAscWKgsoftirModiran_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAscWKgsoftirModiran.Click
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Text Files|*.Txt"
        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If SFD.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            Dim st As New IO.FileStream(SFD.FileName, IO.FileMode.Append)
            If st.CanWrite = False Then
                MsgBox("امکان ذخیره اطلاعات در فایل مورد نظر وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            st.Close()
            _Create_File_Modiran(SFD.FileName, ClsGlobal._Type_Descrypt._AscW, True, ClsGlobal._Type_WebPage._Kgsoftir)
        End If

    End Sub

#End Region

End Class
