' Describes a print view of per-decree debt rows as a DataTable and builds the matching SELECT
' column list for it. The public constants are both the DataTable column names and the SQL
' aliases, so the names the query returns match the columns the constructor creates.
' _GetSqlCommand returns only the comma-separated column list, qualified with alias Tb34, which
' the query it is placed into must bind. The first argument picks one of three lists: logical
' column names with optional amount columns chosen by the second argument, raw ColNNN columns
' renamed to the logical names, or the same ColNNN columns each built through
' ClsGlobal._GetString_DecryptByPassPhrase. infoTable and Selection hold one row's typed values
' and its selection state for callers.
Imports System.Data.SqlClient
Public Class ClsTbHBedehiKosor_Hokm_PrintView
    Inherits DataTable
    ''' <summary>
    ''' Assigned to TableName in the constructor; column constants below double as SQL aliases in
    ''' _GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "TbHBedehiKosorView"
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TBPrs As String = "ID_TBPrs"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _DtEjra As String = "DtEjra"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _SnHokm As String = "SnHokm"
    Public Const _Madrak As String = "Madrak"
    Public Const _Reshte_Madrak As String = "Reshte_Madrak"
    Public Const _Goroh As String = "Goroh"
    Public Const _Post As String = "Post"
    Public Const _RASTEH As String = "RASTEH"
    Public Const _Reshteh_Shoghli As String = "Reshteh_Shoghli"
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _Maghta As String = "Maghta"
    Public Const _Paye As String = "Paye"
    Public Const _taahol As String = "Taahol"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _TypeHokm As String = "TypeHokm"
    Public Const _For_TypeBedehi As String = "For_TypeBedehi"
    Public Const _Sum_Fi_Hokm As String = "Sum_Fi_Hokm"

    ''' <summary>
    ''' A column added with only a name gets DataType String by DataTable default, so every column
    ''' here holds text, including the two typed explicitly at the end. The add order puts Taahol
    ''' before Paye, unlike the constant order, which matters only where columns are read by index.
    ''' </summary>
    Public Sub New()
        Me.TableName = _TablesName
        Me.Columns.Add(_ID_TbHBedehiKosor)
        Me.Columns.Add(_ID_TBPrs)
        Me.Columns.Add(_ID_TbHokms)
        Me.Columns.Add(_DtEjra)
        Me.Columns.Add(_DtSodor)
        Me.Columns.Add(_SnHokm)
        Me.Columns.Add(_Madrak)
        Me.Columns.Add(_Reshte_Madrak)
        Me.Columns.Add(_Goroh)
        Me.Columns.Add(_Post)
        Me.Columns.Add(_RASTEH)
        Me.Columns.Add(_Reshteh_Shoghli)
        Me.Columns.Add(_Rotbe)
        Me.Columns.Add(_Maghta)
        Me.Columns.Add(_taahol)
        Me.Columns.Add(_Paye)
        Me.Columns.Add(_TypeHokm)
        Me.Columns.Add(_For_TypeBedehi)


        Me.Columns.Add(_TypeEstekhdam, GetType(String))
        Me.Columns.Add(_Sum_Fi_Hokm, GetType(String))
    End Sub
    ''' <summary>
    ''' Builds and returns just the select-list text; nothing is executed here. The second argument
    ''' is read only in the _Select_Header case and chooses which amount columns follow the common
    ''' header columns.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return, _
                                        ByVal _Var_Selected_BedehiKosor_For_Print As ClsGlobal._Selected_BedehiKosor_For_Print) As String
        Dim CmdTxt As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            Case ClsGlobal._Type_Value_Return._Select_Header
                CmdTxt += "Tb34.ID_TbHBedehiKosor,"
                CmdTxt += "Tb34.ID_TBPrs,"
                CmdTxt += "Tb34.ID_TbHokms,"
                CmdTxt += "Tb34.DtEjra,"
                CmdTxt += "Tb34.DtSodor,"
                CmdTxt += "Tb34.SnHokm,"
                ' Goroh is selected twice, once under the extra name Tabageh, so the result
                ' carries both names with the same value.
                CmdTxt += "Tb34.Goroh as Tabageh,"
                CmdTxt += "Tb34.Goroh,"
                CmdTxt += "Tb34.RotbeShoghli,"
                CmdTxt += "Tb34.RASTEH,"
                CmdTxt += "Tb34.Reshteh_Shoghli,"
                CmdTxt += "Tb34.Reshte_Madrak,"
                CmdTxt += "Tb34.TypeEstekhdam,"
                CmdTxt += "Tb34.Madrak,"
                CmdTxt += "Tb34.Post,"
                CmdTxt += "Tb34.Maghta,"
                CmdTxt += "Tb34.Taahol,"
                CmdTxt += "Tb34.Paye,"
                CmdTxt += "Tb34.TypeHokm,"
                CmdTxt += "Tb34.For_TypeBedehi,"

                ' The four listed selections all get the same single extra column; the comma after
                ' For_TypeBedehi above separates it from the header list.
                If _Var_Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi _
                Or _Var_Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat _
                Or _Var_Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nezam _
                Or _Var_Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_Jebhe_27 Then
                    ' The constant's value Sum_Fi_Hokm is used as a bare column name, so it must
                    ' exist unqualified in the query's sources.
                    CmdTxt += _Sum_Fi_Hokm
                ElseIf _Var_Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_Estesnaii Then
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Shoghl),0) as Fi_Shoghl,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_Shoghl),0) as Score_Shoghl,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Shaghel),0) as Fi_Shaghel,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_Shaghel),0) as Score_Shaghel,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeModiriat),0) as Fi_FogholadeModiriat,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_FogholadeModiriat),0) as Score_FogholadeModiriat,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeSakhtiKar),0) as Fi_FogholadeSakhtiKar,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_FogholadeSakhtiKar),0) as Score_FogholadeSakhtiKar,"
                    ' The output Fi_TafavotTatbigh is the sum of five source columns under the
                    ' first one's name; e.g. 100, NULL, 20, 0 and 5 give 125.
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbigh),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbighModiriat),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbighIsargaran),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbighHedeaghlAfzayesh),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_AfzayeshJezeBBand11),0) as Fi_TafavotTatbigh,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeIsargari),0) as Fi_FogholadeIsargari,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_FogholadeIsargari),0) as Score_FogholadeIsargari,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeShoghl),0) as Fi_FogholadeShoghl,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_FogholadeShoghl),0) as Score_FogholadeShoghl,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbigh_Maghamat),0) as Fi_TafavotTatbigh_Maghamat,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Vige),0) as Fi_Vige,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeIsargari51),0) as Fi_FogholadeIsargari51,"
                    ' Here this Fi_ column keeps scale 3, while the sums below convert it with
                    ' scale 0.
                    CmdTxt += "COALESCE( convert(numeric(18,3), Fi_MabeoTefavoteT2BandZM87Isaragran),0) as Fi_MabeoTefavoteT2BandZM87Isaragran,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Tadil),0) as Fi_Tadil,"
                    CmdTxt += "COALESCE( convert(numeric(18,11), Score_Tadil),0) as Score_Tadil,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_KhGang),0) as Fi_KhGang,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_KhGang),0) as Score_KhGang,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotBandYe98),0) as Fi_TafavotBandYe98,"
                    CmdTxt += "COALESCE( convert(numeric(18,11), Score_TafavotBandYe98),0) as Score_TafavotBandYe98,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_HadeaghlDaryafti),0) as Fi_HadeaghlDaryafti,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholAdeNeshanhaiDolai),0) as Fi_FogholAdeNeshanhaiDolai,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_FogholAdeNeshanhaiDolai),0) as Score_FogholAdeNeshanhaiDolai,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400),0) as Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400),0) as Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeRotbeBandi),0) as Fi_FogholadeRotbeBandi,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Tarmim),0) as Fi_Tarmim,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_Tarmim),0) as Score_Tarmim,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeTakhassosi),0) as Fi_FogholadeTakhassosi,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_FogholadeTakhassosi),0) as Score_FogholadeTakhassosi,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeKhas),0) as Fi_FogholadeKhas,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_FogholadeKhas),0) as Score_FogholadeKhas,"
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeMashaghelKhadamati),0) as Fi_FogholadeMashaghelKhadamati,"
                    CmdTxt += "COALESCE( convert(numeric(18,3), Score_FogholadeMashaghelKhadamati),0) as Score_FogholadeMashaghelKhadamati,"

                    ' Fi_Sayer_Mashmol_Kosor adds seventeen amounts and subtracts the Kahesh
                    ' column; e.g. Fi_FogholadeModiriat 300, Fi_Vige 200, the Kahesh column 50 and
                    ' all others NULL give 300 + 200 - 50 = 450.
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeModiriat),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeSakhtiKar),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeIsargari),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbigh_Maghamat),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Vige),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeIsargari51),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_MabeoTefavoteT2BandZM87Isaragran),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Tadil),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_KhGang),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotBandYe98),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_HadeaghlDaryafti),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeRotbeBandi),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Tarmim),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeTakhassosi),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeKhas),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeMashaghelKhadamati),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholAdeNeshanhaiDolai),0) - "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400),0) as Fi_Sayer_Mashmol_Kosor,"


                    ' Fi_Sum_Kosor starts with Fi_Shoghl, Fi_Shaghel and Fi_FogholadeShoghl, then
                    ' the same five tatbigh columns as the Fi_TafavotTatbigh output, then the same
                    ' terms as Fi_Sayer_Mashmol_Kosor. SQL cannot reuse an alias within the same
                    ' select list, so each term is repeated rather than referenced. With the flag
                    ' below False it equals Fi_Shoghl + Fi_Shaghel + Fi_FogholadeShoghl +
                    ' Fi_TafavotTatbigh + Fi_Sayer_Mashmol_Kosor as returned; e.g. 1000 + 400 + 0
                    ' + 125 + 450 = 1975.
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Shoghl),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Shaghel),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeShoghl),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbigh),0) + "


                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbighModiriat),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbighIsargaran),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbighHedeaghlAfzayesh),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_AfzayeshJezeBBand11),0) + "


                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeModiriat),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeSakhtiKar),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeIsargari),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotTatbigh_Maghamat),0)+ "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Vige),0) + "
                    ' When ClsGlobal._Form580_FogholadeIsargari51_Delete is True,
                    ' Fi_FogholadeIsargari51 is left out of Fi_Sum_Kosor only.
                    ' Fi_Sayer_Mashmol_Kosor above still includes it, so with
                    ' Fi_FogholadeIsargari51 at 40, Fi_Sum_Kosor is 40 less than the sum of its
                    ' shown parts.
                    If ClsGlobal._Form580_FogholadeIsargari51_Delete = False Then
                        CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeIsargari51),0)+ "
                    End If
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_MabeoTefavoteT2BandZM87Isaragran),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Tadil),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_KhGang),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_TafavotBandYe98),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_HadeaghlDaryafti),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeRotbeBandi),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_Tarmim),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeTakhassosi),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeKhas),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholadeMashaghelKhadamati),0) + "
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_FogholAdeNeshanhaiDolai),0) - "
                    ' This item has no trailing comma, so the next item is appended with its own
                    ' leading comma.
                    CmdTxt += "COALESCE( convert(numeric(18,0), Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400),0) as Fi_Sum_Kosor"

                    ' These two source columns are added without COALESCE, so a NULL in either
                    ' makes Sum_Fi_Hokm NULL.
                    CmdTxt = CmdTxt + " , Sum_Fi_For_Bedehi + Sum_Fi_Other_Not_Calc_For_Bedehi as  Sum_Fi_Hokm"
                End If

            ' Raw ColNNN columns are renamed to the logical names, in the same order as the header
            ' case but without Tabageh or any amount column, whatever the second argument is.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                CmdTxt += "Tb34.Col845 as ID_TbHBedehiKosor,"
                CmdTxt += "Tb34.Col365 as ID_TBPrs,"
                CmdTxt += "Tb34.Col364 as ID_TbHokms,"
                CmdTxt += "Tb34.Col332 as DtEjra,"
                CmdTxt += "Tb34.Col333 as DtSodor,"
                CmdTxt += "Tb34.Col349 as SnHokm,"
                CmdTxt += "Tb34.Col334 as Goroh,"
                CmdTxt += "Tb34.Col335 as RotbeShoghli,"
                CmdTxt += "Tb34.Col340 as RASTEH,"
                CmdTxt += "Tb34.Col341 as Reshteh_Shoghli,"
                CmdTxt += "Tb34.Col338 as Reshte_Madrak,"
                CmdTxt += "Tb34.Col351 as TypeEstekhdam,"
                CmdTxt += "Tb34.Col337 as Madrak,"
                CmdTxt += "Tb34.Col336 as Post,"
                CmdTxt += "Tb34.Col339 as Maghta,"
                CmdTxt += "Tb34.Col348 as Taahol,"
                CmdTxt += "Tb34.Col827 as Paye,"
                CmdTxt += "Tb34.Col345 as TypeHokm,"
                ' This last item has no comma, so the list ends cleanly when used as-is.
                CmdTxt += "Tb34.Col2286 as For_TypeBedehi"

            ' Each column is passed as its raw expression with the alias constant and fixed
            ' remaining arguments; the returned text is joined with commas. Only Col364 is
            ' selected directly with its alias. The last item gets no comma.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col845", _ID_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col365", _ID_TBPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += "Tb34.Col364 as ID_TbHokms,"
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col332", _DtEjra, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col333", _DtSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col349", _SnHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col334", _Goroh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col335", _Rotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col340", _RASTEH, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col341", _Reshteh_Shoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col338", _Reshte_Madrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col351", _TypeEstekhdam, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col337", _Madrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col336", _Post, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col339", _Maghta, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col348", _taahol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col827", _Paye, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col345", _TypeHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                CmdTxt += ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col2286", _For_TypeBedehi, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select
        ' An enum value that matches no case returns the empty string.
        Return CmdTxt
    End Function
#Region "Class infoTable"


    ''' <summary>
    ''' Holds one row's values with numeric types (Long or Integer) for IDs and codes, unlike the
    ''' all-text DataTable columns; every field starts at zero, empty or None.
    ''' </summary>
    Public Class infoTable

        Public _ID_TbHBedehiKosor As Long = 0
        Public _ID_TBPrs As Long = 0
        Public _ID_TbHokms As Integer = 0
        Public _TypeEstekhdam As Integer = 0
        Public _DtEjra As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _SnHokm As String = String.Empty
        Public _Madrak As Integer = 0
        Public _Reshte_Madrak As String = String.Empty
        Public _Goroh As Integer = 0, _Post As Integer = 0, _RASTEH As Integer = 0, _Reshteh_Shoghli As Integer = 0, _Rotbe As Integer = 0
        Public _paye As Integer = 0, _Taahol As Integer = 0
        Public _TypeHokm As Integer = 0
        Public _For_TypeBedehi As Integer = 0
        ''' <summary>
        ''' Starts as None; the Selection enum below also offers Logged and NotLogged.
        ''' </summary>
        Public _Selection As ClsTbHBedehiKosor_Hokm_PrintView.Selection = Selection.None
        Public _Selected_Type As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.None
        ''' <summary>
        ''' Carries the same kind of value that _GetSqlCommand takes as its second argument.
        ''' </summary>
        Public _Selected_BedehiKosor_For_Print As ClsGlobal._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._None

    End Class
#End Region

    ''' <summary>
    ''' Selection state used by infoTable._Selection, defaulting to None.
    ''' </summary>
    Public Enum Selection
        None
        Logged
        NotLogged
    End Enum

End Class
