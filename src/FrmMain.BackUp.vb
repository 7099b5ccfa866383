' Backs up the database to a folder the user picks, and remembers that folder per user in a
' parameter row of type 236. The shared function reads the saved folder and offers to reuse it or
' opens a folder browser. A newly chosen folder is saved back by insert or update. The function
' then checks that the folder accepts writes and either copies the local data file or asks
' ClsDataBase for a network .Bak backup.
Imports System.Windows.Forms
Imports misarel.FrmDetailsSearch
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Partial Friend Class FrmMain
  Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' When _Var_Update_Database is set, FrmLog._UpdateDataBase(True) runs before the backup. The
  ''' result starts as True and is cleared on each refusal or failure the code detects.
  ''' </summary>
  Public Shared Function _BackUp(ByVal _Var_Update_Database As Boolean) As Boolean
    Dim Ans As DialogResult
    _BackUp = True
    Dim Selected_Path = String.Empty
    Dim TbParaInfo As New ClsParameter.InfoTable
    TbParaInfo._Type_TbPara = 236 ' آخرین مسیر تهیه پشتیبان
    TbParaInfo._Id_TbUser = ClsGlobal._CurrentUser
    Dim TbPara = New ClsParameterAccess()._Search(TbParaInfo, ClsGlobal._TypeDataBase.None, "")
    ' A stored folder is reused only when exactly one row matches, its value is non-blank and the
    ' directory still exists. The row id is kept so that a new choice updates this row instead of
    ' adding one.
    If TbPara.Rows.Count = 1 Then
      If IIf(IsDBNull(TbPara.Rows(0).Item("Value_TbPara")), "", TbPara.Rows(0).Item("Value_TbPara")).ToString.Trim <> "" Then
        If System.IO.Directory.Exists(TbPara.Rows(0).Item("Value_TbPara")) Then
          Selected_Path = TbPara.Rows(0).Item("Value_TbPara")
        End If
      End If
      TbParaInfo._Id_TbPara = IIf(IsDBNull(TbPara.Rows(0).Item("Id_TbPara")), -1, TbPara.Rows(0).Item("Id_TbPara"))
    End If
    Ans = IIf(TbParaInfo._Id_TbPara <> -1, MsgBox("آیا می خواهید فایل پشتیبان در همان مسیر قبل ذخیره شود؟", MsgBoxStyle.YesNo, "هشدار"), Windows.Forms.DialogResult.Yes)
    ' If the user declines the stored folder and then cancels the browser, Selected_Path keeps the
    ' stored folder.
    If Selected_Path = String.Empty Or Ans = Windows.Forms.DialogResult.No Then
      Dim fbd As New FolderBrowserDialog()
      If fbd.ShowDialog() = DialogResult.OK Then
        Selected_Path = fbd.SelectedPath
        TbParaInfo._Id_TbUser = ClsGlobal._CurrentUser
        TbParaInfo._Type_TbPara = 236 ' آخرین مسیر تهیه پشتیبان
        TbParaInfo._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
        TbParaInfo._Value_TbPara = Selected_Path
        TbParaInfo._Update_Value_TbPara = ClsGlobal._Updated._Yes
        ' An id of -1 means no stored row, so the path is inserted and the new id is kept. A
        ' failed update resets the id to -1.
        If TbParaInfo._Id_TbPara = -1 Then
          TbParaInfo._Id_TbPara = New ClsParameterAccess()._Insert(TbParaInfo, ClsGlobal._TypeDataBase.None, "")
        Else
          If Not New ClsParameterAccess()._Update(TbParaInfo, ClsGlobal._TypeDataBase.None, "") Then
            TbParaInfo._Id_TbPara = -1
          End If
        End If
      End If
    End If
    ' A local database with an empty path falls through to the Else branch, whose ElseIf reports
    ' that no path was received.
    If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local And Selected_Path.Trim <> String.Empty Then
      If _Var_Update_Database Then
        FrmLog._UpdateDataBase(True)
      End If
      Dim Dbchk As Boolean = True
      Try
        ' The probe file is written and then deleted before any copy is made. Any exception shows
        ' the no-access message and skips the copy.
        My.Computer.FileSystem.WriteAllText(Selected_Path + "\test.bak", "test", False)
        ' Mono's My.Computer.FileSystem.DeleteFile with UI options removes a directory of that
        ' name instead, so the FileIO form (the same call) is used.
        FileIO.FileSystem.DeleteFile(Selected_Path + "\test.bak", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
      Catch ex As Exception
        MsgBox("شما دسترسی لازم به مسیر انتخاب شده را ندارید . لطفاً مسیر دیگری انتخاب نمایید", MsgBoxStyle.Critical, "")
        _BackUp = False
        Dbchk = False
      End Try
      If Dbchk Then
        ' Colons, spaces, dots and the date separator in the timestamp become underscores, so the
        ' file name has no extra separators or extension dots.
        FileCopy(My.Application.Info.DirectoryPath + "\Misarele.kdb", Selected_Path + "\BackUp_" & ClsGlobal._CurrentMantaghe & "_" + Date.Now.ToString.Replace(ClsGlobal._Dt_Seplator, "_").Replace(":", "_").Replace(" ", "_").Replace(".", "_") + ".kbb")
      End If
    Else
      ' The host is the text before the first backslash, so SRV\SQL compares SRV with this
      ' computer's name, ignoring case.
      If ClsGlobal._MyComputerName.ToLower = IIf(ClsDataBase._DataSource.Contains("\"), ClsDataBase._DataSource.Split("\")(0), ClsDataBase._DataSource).ToString.ToLower And Selected_Path.Trim <> String.Empty Then
        Dim DBChk As Boolean = True
        Try
          My.Computer.FileSystem.WriteAllText(Selected_Path + "\test.bak", "test", False)
          FileIO.FileSystem.DeleteFile(Selected_Path + "\test.bak", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
        Catch ex As Exception
          MsgBox("شما دسترسی لازم به مسیر انتخاب شده را ندارید . لطفاً مسیر دیگری انتخاب نمایید", MsgBoxStyle.Critical, "")
          _BackUp = False
          DBChk = False
        End Try
        If DBChk Then
          If _Var_Update_Database Then
            FrmLog._UpdateDataBase(True)
          End If
          Dim _Db As New ClsDataBase
          If _Db._BackUp(ClsGlobal._TypeDataBase.Network, Selected_Path + "\BackUp_" & ClsGlobal._CurrentMantaghe & "_" + Date.Now.ToString.Replace(ClsGlobal._Dt_Seplator, "_").Replace(":", "_").Replace(" ", "_").Replace(".", "_") + ".Bak", False) Then
            MsgBox("تهیه فایل پشتیبان با موفقیت انجام شد" & vbNewLine & Selected_Path + "\BackUp_" & ClsGlobal._CurrentMantaghe & "_" + Date.Now.ToString.Replace(ClsGlobal._Dt_Seplator, "_").Replace(":", "_").Replace(" ", "_").Replace(".", "_") + ".Bak", MsgBoxStyle.Information, "")
          Else
            MsgBox("تهیه فایل پشتیبان با مشکل مواجه شد", MsgBoxStyle.Critical, "")
            Return False
          End If
        Else
          MsgBox("نرم افزار مجوز دسترسی به مسیر داده شده را ندارد", MsgBoxStyle.Critical, "")
          Return False
        End If
      ElseIf Selected_Path.Trim = String.Empty Then
        MsgBox("نرم افزار مسیری برای ذخیره دریافت ننمود", MsgBoxStyle.Critical, "")
        Return False
      Else
        MsgBox("امکان تهیه پشتیبان بانک اطلاعاتی را بر روی سرور اجرا فرمایید", MsgBoxStyle.Information, "")
        Return False
      End If
    End If
  End Function


End Class
