' Declares fixed integer type ids as private constants that every part of this partial class can
' use by name instead of as bare numbers.
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Partial Public Class ClsParameterAccess
    ' Tb20 type ids (Col106) by their number, as ClsParameterAccess.Update_User_By_User.vb reads them (ClsGlobal.Parameter values).
    Private Const _Code195_Saat_Vorod_Sabt As Integer = 195
    Private Const _Code196_Trans As Integer = 196
    Private Const _Code210_Savabegh_Khedmat As Integer = 210
    Private Const _Code211_CodePardakht_Padash_Paian_Khedmat As Integer = 211
    Private Const _Code217_CodePardakht_Hazine_Safar As Integer = 217
    Private Const _Code218_CodePardakht_BazPardakht As Integer = 218
    Private Const _Code225_Code_Ejra As Integer = 225
    ''' <summary>
    ''' Holds the same value as _Code225_Code_Ejra, so both names select one type id, and changing
    ''' either value separates them.
    ''' </summary>
    Private Const _Code225_Code_Ejra_PardakhtHazineSafar As Integer = 225
    Private Const _Code228_DateVorod_Sabt As Integer = 228
    Private Const _Code229_DarGhalebVorod_Sabt As Integer = 229
    Private Const _Code29_Name_it As Integer = 29

End Class
