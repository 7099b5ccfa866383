''' <summary>
''' Defines a DataTable whose schema is built in the constructor, with a variable number of Code,
''' Score and Fi column triples, and supplies a shared helper that writes SQL select-list text whose
''' Fi and Score aliases use the same numbering. _BuildTable asks ClsGlobal how many positions exist
''' and numbers the triples from 1. _GetSqlCommand asks ClsGlobal for each payment code's position
''' on a given date, so a query row's FiN and ScoreN line up with this table's FiN and ScoreN. Both
''' depend on ClsGlobal lookups and on ClsGlobal._Form580_FogholadeIsargari51_Delete, which is read
''' at call time. The nested InfoTable only carries identifiers and a selection value.
''' </summary>
Public Class ClsTbItemHokm_AllBedehiKosorView
    Inherits DataTable
    ''' <summary>
    ''' Assigned to TableName in _BuildTable, so the table is reachable by this name once it is
    ''' added to a DataSet.
    ''' </summary>
    Public Const _TablesName As String = "ClsTbItemHokm_AllBedehiKosorView"

    ''' <summary>
    ''' Fi, Score and Code are prefixes; _BuildTable appends a 1-based index to them to form
    ''' per-position column names such as Fi3 or Code3.
    ''' </summary>
    Public Const _Fi As String = "Fi"
    Public Const _Score As String = "Score"
    Public Const _Code As String = "Code"


    Public Const _Selected_Hokm_For_Bedehi As String = "Selected_Hokm_For_Bedehi"

    ''' <summary>
    ''' Of the Sum name constants, _BuildTable adds only _Sum_Fi_Other_Not_Calc_For_Bedehi and
    ''' _Sum_Score_Other_Not_Calc_For_Bedehi as columns; the other names are not added to this
    ''' table's schema.
    ''' </summary>
    Public Const _Sum_Fi_For_Bedehi As String = "Sum_Fi_For_Bedehi"
    Public Const _Sum_Score_For_Bedehi As String = "Sum_Score_For_Bedehi"
    Public Const _Sum_Fi_For_Bedehi_Not_View As String = "Sum_Fi_For_Bedehi_Not_View"
    Public Const _Sum_Score_For_Bedehi_Not_View As String = "Sum_Score_For_Bedehi_Not_View"
    Public Const _Sum_Fi_Other_Not_Calc_For_Bedehi As String = "Sum_Fi_Other_Not_Calc_For_Bedehi"
    Public Const _Sum_Score_Other_Not_Calc_For_Bedehi As String = "Sum_Score_Other_Not_Calc_For_Bedehi"


    Public Const _Sum_Fi_For_Bedehi_Hokm As String = "Sum_Fi_For_Bedehi_Hokm"
    Public Const _Sum_Score_For_Bedehi_Hokm As String = "Sum_Score_For_Bedehi_Hokm"
    Public Const _Sum_Fi_For_Bedehi_Not_View_Hokm As String = "Sum_Fi_For_Bedehi_Not_View_Hokm"
    Public Const _Sum_Score_For_Bedehi_Not_View_Hokm As String = "Sum_Score_For_Bedehi_Not_View_Hokm"
    Public Const _Sum_Fi_Other_Not_Calc_For_Bedehi_Hokm As String = "Sum_Fi_Other_Not_Calc_For_Bedehi_Hokm"
    Public Const _Sum_Score_Other_Not_Calc_For_Bedehi_Hokm As String = "Sum_Score_Other_Not_Calc_For_Bedehi_Hokm"

    ''' <summary>
    ''' The schema is complete as soon as the object exists, so rows can be added right after
    ''' construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Must run only once per instance: a second call would try to add column names that already
    ''' exist, and DataColumnCollection throws DuplicateNameException on a repeated name.
    ''' </summary>
    Public Sub _BuildTable()

        Me.TableName = _TablesName

        ' Columns.Add with only a name creates a String column, so every column here holds text,
        ' including the ids, dates and amounts, and readers must convert values themselves.
        Me.Columns.Add("ID_TbHBedehiKosor")

        Me.Columns.Add("ID_TBPrs")
        Me.Columns.Add("DtEjra_TbHBedehiKosor")
        Me.Columns.Add("Id_TbHokms")
        Me.Columns.Add("DtEjra")
        Me.Columns.Add("DtSodor")
        Me.Columns.Add("SnHokm")

        Me.Columns.Add("Paye")
        Me.Columns.Add("Madrak")
        Me.Columns.Add("Reshte_Madrak")
        Me.Columns.Add("TypeEstekhdam")

        Me.Columns.Add("Tabageh")


        ' The upper bound is the number of positions reported by ClsGlobal for the arguments 0 and
        ' "0". If it returns 20, the loop adds 60 columns in the order Code1, Score1, Fi1, Code2,
        ' and so on up to Fi20. If it returns 0 or less, no triples are added. The indexes must
        ' match the positions _GetSqlCommand uses in its Fi and Score aliases.
        For _Index As Integer = 1 To ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(0, CStr(0))
            Me.Columns.Add(_Code & _Index)
            Me.Columns.Add(_Score & _Index)
            Me.Columns.Add(_Fi & _Index)

        Next

        ' These two columns and the selection column follow all the numbered triples, so their
        ' ordinals shift whenever the position count changes; look them up by name.
        Me.Columns.Add(_Sum_Fi_Other_Not_Calc_For_Bedehi)
        Me.Columns.Add(_Sum_Score_Other_Not_Calc_For_Bedehi)

        Me.Columns.Add(_Selected_Hokm_For_Bedehi)

    End Sub

    ''' <summary>
    ''' Returns a comma-separated fragment of select-list expressions, not a full statement. The
    ''' query that embeds it must supply sources aliased Tb_Shoghl, Tb_Shaghel and so on. The
    ''' fragment is empty unless the date's year is 1388 or later.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _str_Date As String) As String
        '===============================
        Dim _Result As String = String.Empty
        '===============================
        If _str_Date.Substring(0, 4) < 1370 Then
            Return _Result
        End If
        '===============================
        If _str_Date.Substring(0, 4) >= 1388 Then
            '=========================================
            _Result &= "COALESCE( Tb_Shoghl.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShoghl, _str_Date) & ","
            _Result &= "COALESCE( Tb_Shoghl.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShoghl, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_Shaghel.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShaghel, _str_Date) & ","
            _Result &= "COALESCE( Tb_Shaghel.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShaghel, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_FogholadeShoghl.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _str_Date) & ","
            _Result &= "COALESCE( Tb_FogholadeShoghl.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_FogholadeModiriat.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, _str_Date) & ","
            _Result &= "COALESCE( Tb_FogholadeModiriat.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_FogholadeSakhtiKar.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, _str_Date) & ","
            _Result &= "COALESCE( Tb_FogholadeSakhtiKar.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_TafavotTatbigh.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbigh, _str_Date) & ","
            ' This item has no score source, so a literal 0 fills Score at its position and every
            ' position still gets both Fi and Score columns.
            _Result &= "  0 as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbigh, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_FogholadeIsargari.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, _str_Date) & ","
            _Result &= "COALESCE( Tb_FogholadeIsargari.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_TafavotTatbighMaghamat.FiNew  , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighMaghamat, _str_Date) & ","
            _Result &= "  0 as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighMaghamat, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_Vige.FiNew  , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, _str_Date) & ","
            _Result &= "COALESCE( Tb_Vige.ScoreNew  , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_FogholadeIsargari51.FiNew  , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeIsargariMade51, _str_Date) & ","
            _Result &= "  0 as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeIsargariMade51, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_MabeoTefavoteT2BandZM87Isaragran.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, _str_Date) & ","
            _Result &= "  0 as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_Tadil.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, _str_Date) & ","
            _Result &= "COALESCE( Tb_Tadil.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_KhGang.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, _str_Date) & ","
            _Result &= "COALESCE( Tb_KhGang.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_TafavotBandYe98.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, _str_Date) & ","
            _Result &= "COALESCE( Tb_TafavotBandYe98.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_HadeaghlDaryafti.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, _str_Date) & ","
            _Result &= "  0 as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_FogholAdeNeshanhaiDolai.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, _str_Date) & ","
            _Result &= "COALESCE( Tb_FogholAdeNeshanhaiDolai.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.FiNew , 0 ) as Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, _str_Date) & ","
            _Result &= "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ScoreNew , 0 ) as Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, _str_Date) & ","
            '=========================================
            _Result &= "COALESCE( Tb_FogholadeModiriat.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeSakhtiKar.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeIsargari.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_TafavotTatbighMaghamat.FiNew  , 0 ) + "
            _Result &= "COALESCE( Tb_Vige.FiNew  , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeIsargari51.FiNew  , 0 ) + "
            _Result &= "COALESCE( Tb_MabeoTefavoteT2BandZM87Isaragran.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_Tadil.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_KhGang.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_TafavotBandYe98.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_HadeaghlDaryafti.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholAdeNeshanhaiDolai.FiNew , 0 ) - "
            _Result &= "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.FiNew , 0 ) as Fi_Sayer_Mashmol_Kosor,"

            ' Sum_Kosor adds the four items left out above to the other sums, sixteen in all, or
            ' fifteen when the flag drops FogholadeIsargari51, and subtracts the
            ' KaheshNashiazAjraie item.
            _Result &= "COALESCE( Tb_Shoghl.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_Shaghel.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeShoghl.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_TafavotTatbigh.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeModiriat.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeSakhtiKar.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeIsargari.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_TafavotTatbighMaghamat.FiNew  , 0 ) + "
            _Result &= "COALESCE( Tb_Vige.FiNew  , 0 ) + "
            ' The global flag is read each time the method runs. When it is True,
            ' FogholadeIsargari51 is left out of Sum_Kosor and Sum_Fi_For_Bedehi, although its own
            ' Fi and Score columns are still emitted above.
            If ClsGlobal._Form580_FogholadeIsargari51_Delete = False Then
                _Result &= "COALESCE( Tb_FogholadeIsargari51.FiNew  , 0 ) + "
            End If
            _Result &= "COALESCE( Tb_MabeoTefavoteT2BandZM87Isaragran.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_Tadil.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_KhGang.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_TafavotBandYe98.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_HadeaghlDaryafti.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholAdeNeshanhaiDolai.FiNew , 0 ) - "
            _Result &= "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.FiNew , 0 ) as Sum_Kosor,"

            ' Sum_Fi_For_Bedehi is built term for term the same as Sum_Kosor, including the flag
            ' check, so the two aliases carry equal values, and editing one without the other
            ' makes them differ.
            _Result &= "COALESCE( Tb_Shoghl.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_Shaghel.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeShoghl.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_TafavotTatbigh.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeModiriat.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeSakhtiKar.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholadeIsargari.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_TafavotTatbighMaghamat.FiNew  , 0 ) + "
            _Result &= "COALESCE( Tb_Vige.FiNew  , 0 ) + "
            If ClsGlobal._Form580_FogholadeIsargari51_Delete = False Then
                _Result &= "COALESCE( Tb_FogholadeIsargari51.FiNew  , 0 ) + "
            End If
            _Result &= "COALESCE( Tb_MabeoTefavoteT2BandZM87Isaragran.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_Tadil.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_KhGang.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_TafavotBandYe98.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_HadeaghlDaryafti.FiNew , 0 ) + "
            _Result &= "COALESCE( Tb_FogholAdeNeshanhaiDolai.FiNew , 0 ) - "
            ' The last expression has no trailing comma, so the caller must add its own separator
            ' before appending more columns after this fragment.
            _Result &= "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.FiNew , 0 ) as Sum_Fi_For_Bedehi"

        End If
        '===============================
        Return _Result


    End Function

    ''' <summary>
    ''' Holds the ids for a hokm, an item of it and a transferred item, each defaulting to 0,
    ''' together with the selection value that matches the _Selected_Hokm_For_Bedehi column.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbHokm As Long = 0
        Public _ID_TbItemHokm As Long = 0
        Public _ID_TbItemHokm_Transfer As Long = 0
        Public _Selected_Hokm_For_Bedehi As ClsGlobal._Selected_Hokm_For_Bedehi
    End Class


End Class
