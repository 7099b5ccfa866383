' Declares part of a Windows Forms form: command-bar commands raised through WithEvents, plus
' public per-instance settings that callers may set before using it, and a dispose routine that
' releases the component container before the base form.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports misarel.ClsGlobal
Imports misarel.ClsGlobal._Type_LanguageName
Imports misarel.ClsLanguage
Imports CrystalDecisions.Shared
Imports Janus.Windows.UI.CommandBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class attach to these commands with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents CntDravalioLicense As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscDravalioLicense As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWDravalioLicense As Janus.Windows.UI.CommandBars.UICommand

#Region "Variables & Consts"

    Public _Type_Data_Proccess As ClsGlobal._TypeData_Proccess = _TypeData_Proccess._Key
    Public _Path As String = String.Empty

    ''' <summary>
    ''' Field initializers run as each instance is created, so this reads the global database value
    ''' at that moment; reassigning the global afterwards does not change this field.
    ''' </summary>
    Private _var_DataBase As _TypeDataBase = _Current_DataBase
    Private _var_Type_File_Recieve_From_Site As ClsGlobal._Type_File_Recieve_From_Site = _Type_File_Recieve_From_Site._License
    Public _Default_Type_Descrypt As _Type_Descrypt = _Type_Descrypt._AscW


#End Region

#Region "Medthods"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' The components container is released only when it exists and disposing is True, not
            ' during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

End Class
