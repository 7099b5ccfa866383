' Rebuilds the layout of the grid grdinfo so that its "clsFi" column set shows only the value
' columns that are nonzero in at least one row of the passed table whose Show is above 1000. Each
' candidate column is tested by re-filtering one DataView over that table, and a match widens the
' set by one slot and places the grid column in it. Every slot is three rows tall: a lone column
' spans all three rows, a pair splits two rows and one, and a group of three stacks one per row.
' Shoghl, Shaghel and MSum are always placed, and the named columns are auto-sized at the end
' whether or not the layout was rebuilt.
Imports System.Data
Imports System.Data.SqlServerCe

Imports Microsoft.VisualBasic
Imports System.Windows.Forms.VisualStyles

Imports Janus.Windows.GridEX


Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only through side effects on grdinfo. The argument becomes the DataView's table, so it
    ''' supplies the rows every filter below is checked against. Whether a column appears is decided
    ''' across the whole table, not per row.
    ''' </summary>
    Public Sub _Intialize_GrdInfo(ByVal _Var_ClsHokm As ClsHokm)
        ' When the global flag is off, the column set is left as it is and only the auto-sizing at
        ' the end runs.
        If ClsGlobal._View_Only_Fi_NotNull Then


            ' Clearing first makes repeated calls rebuild the set from scratch rather than adding
            ' columns to a set that already holds them.
            grdinfo.RootTable.ColumnSets("clsFi").Clear()
            ' Starts with one slot for Shoghl. Every later placement follows the same order: raise
            ' ColumnCount by one, then add at index ColumnCount - 1, which is the slot just
            ' created. Doing the add before the increment would drop the column into the previous,
            ' already filled slot.
            grdinfo.RootTable.ColumnSets("clsFi").ColumnCount = 1
            grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("Shoghl"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
            ' A row span of 3 fills the whole slot height. The stacked cases below use spans that
            ' also add up to 3.
            grdinfo.RootTable.Columns("Shoghl").RowSpan = 3
            grdinfo.RootTable.Columns("Shoghl").Width = 60

            Dim flageshow As Integer
            ' One view is reused for every test. Each RowFilter assignment replaces the previous
            ' filter, and Count then gives the number of rows that match it.
            Dim dv81441_nonactive As New DataView()
            dv81441_nonactive.Table = _Var_ClsHokm
            ' Both conditions must hold: a row with a nonzero value but a Show of 1000 or less
            ' does not make the column appear.
            dv81441_nonactive.RowFilter = "FogholadeModiriat<>0 and Show>1000"
            flageshow = 0
            If ((dv81441_nonactive.Count <> 0)) Then

                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount = grdinfo.RootTable.ColumnSets("clsFi").ColumnCount + 1

                ' Example: if this column qualifies, ColumnCount goes from 1 to 2 and it lands in
                ' slot 1, so Shaghel then goes into slot 2. If it does not qualify, Shaghel takes
                ' slot 1 instead, so slot positions shift with the data.
                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("FogholadeModiriat"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

                grdinfo.RootTable.Columns("FogholadeModiriat").RowSpan = 3
                grdinfo.RootTable.Columns("FogholadeModiriat").Width = 60
            End If

            ' Shaghel is placed without any test, between the optional columns.
            grdinfo.RootTable.ColumnSets("clsFi").ColumnCount = grdinfo.RootTable.ColumnSets("clsFi").ColumnCount + 1

            grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("Shaghel"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
            grdinfo.RootTable.Columns("Shaghel").RowSpan = 3
            grdinfo.RootTable.Columns("Shaghel").Width = 60


            dv81441_nonactive.RowFilter = "TafavotTatbigh<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount = grdinfo.RootTable.ColumnSets("clsFi").ColumnCount + 1

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("TafavotTatbigh"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns("TafavotTatbigh").RowSpan = 3
                grdinfo.RootTable.Columns("TafavotTatbigh").Width = 60
            End If

            dv81441_nonactive.RowFilter = "FogholadeIsarGari<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount = grdinfo.RootTable.ColumnSets("clsFi").ColumnCount + 1

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("FogholadeIsarGari"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns("FogholadeIsarGari").RowSpan = 3
                grdinfo.RootTable.Columns("FogholadeIsarGari").Width = 60
            End If

            ' One test covers two columns. If either is nonzero in a qualifying row, both are
            ' shown together in one slot, so one of them may display only zeros.
            dv81441_nonactive.RowFilter = "(KhGang<>0 or FogholAdeNeshanhaiDolai<>0 ) and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount = grdinfo.RootTable.ColumnSets("clsFi").ColumnCount + 1
                ' KhGang takes rows 0 and 1 of the new slot and the next column takes row 2. Both
                ' use the same slot index because ColumnCount was raised only once.
                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("KhGang"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

                grdinfo.RootTable.Columns("KhGang").RowSpan = 2
                grdinfo.RootTable.Columns("KhGang").Width = 60

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("FogholAdeNeshanhaiDolai"), 2, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

                grdinfo.RootTable.Columns("FogholAdeNeshanhaiDolai").RowSpan = 1
                grdinfo.RootTable.Columns("FogholAdeNeshanhaiDolai").Width = 60
            End If


            dv81441_nonactive.RowFilter = "FogholadeShoghl<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount = grdinfo.RootTable.ColumnSets("clsFi").ColumnCount + 1

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("FogholadeShoghl"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns("FogholadeShoghl").RowSpan = 3
                grdinfo.RootTable.Columns("FogholadeShoghl").Width = 60
            End If


            dv81441_nonactive.RowFilter = "FogholadeSakhtiKar<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount = grdinfo.RootTable.ColumnSets("clsFi").ColumnCount + 1

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("FogholadeSakhtiKar"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns("FogholadeSakhtiKar").RowSpan = 3
                grdinfo.RootTable.Columns("FogholadeSakhtiKar").Width = 60
            End If


            dv81441_nonactive.RowFilter = "Tadil<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount = grdinfo.RootTable.ColumnSets("clsFi").ColumnCount + 1

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("Tadil"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns("Tadil").RowSpan = 3
                grdinfo.RootTable.Columns("Tadil").Width = 60
            End If

            dv81441_nonactive.RowFilter = "TafavotBandYe98<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount = grdinfo.RootTable.ColumnSets("clsFi").ColumnCount + 1

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("TafavotBandYe98"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns("TafavotBandYe98").RowSpan = 3
                grdinfo.RootTable.Columns("TafavotBandYe98").Width = 60
            End If


            dv81441_nonactive.RowFilter = "(HadeaghlDaryafti<>0 or KaheshNashiazAjraie_J_1_B_Alef_T_12_1400<> 0  or TafavotTatbigh_J_1_B_Alef_T_12_1402<> 0  or TafavotTatbigh_J_1_B_Alef_T_12_1403<> 0  or TafavotTatbigh_J_1_B_Alef_T_12_1401<>0) and Show>1000"


            ' Collects, in a fixed order, which of three columns qualify so they can share one
            ' slot. The list order decides which column sits on top.
            Dim ColumnsShowBox As New List(Of String)

            dv81441_nonactive.RowFilter = "HadeaghlDaryafti<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then

                ColumnsShowBox.Add("HadeaghlDaryafti")

            End If


            dv81441_nonactive.RowFilter = "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then

                ColumnsShowBox.Add("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")

            End If

            dv81441_nonactive.RowFilter = "TafavotTatbigh_J_1_B_Alef_T_12<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then

                ColumnsShowBox.Add("TafavotTatbigh_J_1_B_Alef_T_12")

            End If

            ' Three hits: each column gets one row, at rows 0, 1 and 2 of a single new slot.
            If ColumnsShowBox.Count = 3 Then

                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount += 1

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox(0)), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns(ColumnsShowBox(0)).RowSpan = 1
                grdinfo.RootTable.Columns(ColumnsShowBox(0)).Width = 60


                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox(1)), 1, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns(ColumnsShowBox(1)).RowSpan = 1
                grdinfo.RootTable.Columns(ColumnsShowBox(1)).Width = 60


                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox(2)), 2, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns(ColumnsShowBox(2)).RowSpan = 1
                grdinfo.RootTable.Columns(ColumnsShowBox(2)).Width = 60

            ElseIf ColumnsShowBox.Count = 2 Then

                ' Two hits: the first spans rows 0 and 1 and the second takes row 2. Example: if
                ' only the second and third candidates qualify, the
                ' KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 column gets the top two rows. With zero
                ' hits no slot is added at all.
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount += 1

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox(0)), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns(ColumnsShowBox(0)).RowSpan = 2
                grdinfo.RootTable.Columns(ColumnsShowBox(0)).Width = 60

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox(1)), 2, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns(ColumnsShowBox(1)).RowSpan = 1
                grdinfo.RootTable.Columns(ColumnsShowBox(1)).Width = 60


            ElseIf ColumnsShowBox.Count = 1 Then

                ' One hit: the column fills all three rows, like a standalone column.
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount += 1

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox(0)), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns(ColumnsShowBox(0)).RowSpan = 3
                grdinfo.RootTable.Columns(ColumnsShowBox(0)).Width = 60

            End If

            ' Shown as a pair: the main column over rows 0 and 1 and its Score_ column in row 2.
            ' Only the main column's value is tested, so the Score_ column is shown whenever the
            ' main one is.
            dv81441_nonactive.RowFilter = "FogholadeRotbeBandi<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then

                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount += 1

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("FogholadeRotbeBandi"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns("FogholadeRotbeBandi").RowSpan = 2
                grdinfo.RootTable.Columns("FogholadeRotbeBandi").Width = 60

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("Score_FogholadeRotbeBandi"), 2, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns("Score_FogholadeRotbeBandi").RowSpan = 1
                grdinfo.RootTable.Columns("Score_FogholadeRotbeBandi").Width = 60

            End If

            ' Same paired layout as above, with Score_Vige in the bottom row.
            dv81441_nonactive.RowFilter = "Vige<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then

                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount += 1
                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("Vige"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns("Vige").RowSpan = 2
                grdinfo.RootTable.Columns("Vige").Width = 60

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("Score_Vige"), 2, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)
                grdinfo.RootTable.Columns("Score_Vige").RowSpan = 1
                grdinfo.RootTable.Columns("Score_Vige").Width = 60

            End If

            ' A second group of up to three columns that share one slot, laid out by the same
            ' rules as the first group.
            Dim ColumnsShowBox_2 As New List(Of String)

            dv81441_nonactive.RowFilter = "Tarmim<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then

                ColumnsShowBox_2.Add("Tarmim")

            End If

            dv81441_nonactive.RowFilter = "FogholadeTakhassosi<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then

                ColumnsShowBox_2.Add("FogholadeTakhassosi")

            End If

            dv81441_nonactive.RowFilter = "FogholadeKhas<>0 and Show>1000"
            If ((dv81441_nonactive.Count <> 0)) Then

                ColumnsShowBox_2.Add("FogholadeKhas")

            End If

            ' All three qualify: Tarmim, FogholadeTakhassosi and FogholadeKhas stack top to bottom
            ' in that order.
            If ColumnsShowBox_2.Count = 3 Then

                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount += 1
                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox_2(0)), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

                grdinfo.RootTable.Columns(ColumnsShowBox_2(0)).RowSpan = 1
                grdinfo.RootTable.Columns(ColumnsShowBox_2(0)).Width = 60

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox_2(1)), 1, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

                grdinfo.RootTable.Columns(ColumnsShowBox_2(1)).RowSpan = 1
                grdinfo.RootTable.Columns(ColumnsShowBox_2(1)).Width = 60

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox_2(2)), 2, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

                grdinfo.RootTable.Columns(ColumnsShowBox_2(2)).RowSpan = 1
                grdinfo.RootTable.Columns(ColumnsShowBox_2(2)).Width = 60

            ElseIf ColumnsShowBox_2.Count = 2 Then

                ' Example: if Tarmim and FogholadeKhas qualify but FogholadeTakhassosi does not,
                ' the list is Tarmim then FogholadeKhas. Tarmim then spans rows 0 and 1, and
                ' FogholadeKhas sits in row 2.
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount += 1
                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox_2(0)), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

                grdinfo.RootTable.Columns(ColumnsShowBox_2(0)).RowSpan = 2
                grdinfo.RootTable.Columns(ColumnsShowBox_2(0)).Width = 60

                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox_2(1)), 2, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

                grdinfo.RootTable.Columns(ColumnsShowBox_2(1)).RowSpan = 1
                grdinfo.RootTable.Columns(ColumnsShowBox_2(1)).Width = 60

            ElseIf ColumnsShowBox_2.Count = 1 Then

                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount += 1
                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns(ColumnsShowBox_2(0)), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

                grdinfo.RootTable.Columns(ColumnsShowBox_2(0)).RowSpan = 3
                grdinfo.RootTable.Columns(ColumnsShowBox_2(0)).Width = 60

            End If


            ' A standalone column, tested and placed like the single-column cases above.
            dv81441_nonactive.RowFilter = "FogholadeMashaghelKhadamati<>0 and Show>1000"

            If ((dv81441_nonactive.Count <> 0)) Then
                grdinfo.RootTable.ColumnSets("clsFi").ColumnCount += 1
                grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("FogholadeMashaghelKhadamati"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

                grdinfo.RootTable.Columns("FogholadeMashaghelKhadamati").RowSpan = 3
                grdinfo.RootTable.Columns("FogholadeMashaghelKhadamati").Width = 60
            End If

            ' MSum is always added last, so it takes the final slot in the set, and it gets a
            ' wider width of 90.
            grdinfo.RootTable.ColumnSets("clsFi").ColumnCount += 1
            grdinfo.RootTable.ColumnSets("clsFi").Add(grdinfo.RootTable.Columns("MSum"), 0, grdinfo.RootTable.ColumnSets("clsFi").ColumnCount - 1)

            grdinfo.RootTable.Columns("MSum").RowSpan = 3
            grdinfo.RootTable.Columns("MSum").Width = 90


            ' Sizes all columns of the first table to their content after placement, which can
            ' replace the fixed 60 and 90 widths set above.
            grdinfo.AutoSizeColumns(grdinfo.Tables(0))

        End If

        ' Runs in both branches. Each named column is sized to its own content. Dtstart and Post
        ' are sized here, although this method never places them in clsFi.
        grdinfo.RootTable.Columns("Dtstart").AutoSize()

        grdinfo.RootTable.Columns("Post").AutoSize()
        grdinfo.RootTable.Columns("Shoghl").AutoSize()
        ' These calls run even for columns that were not placed in the set because no row
        ' qualified.
        grdinfo.RootTable.Columns("FogholadeModiriat").AutoSize()
        grdinfo.RootTable.Columns("Shaghel").AutoSize()
        grdinfo.RootTable.Columns("TafavotTatbigh").AutoSize()
        grdinfo.RootTable.Columns("FogholadeIsarGari").AutoSize()

        grdinfo.RootTable.Columns("FogholAdeNeshanhaiDolai").AutoSize()
        grdinfo.RootTable.Columns("FogholadeShoghl").AutoSize()
        grdinfo.RootTable.Columns("FogholadeSakhtiKar").AutoSize()
        grdinfo.RootTable.Columns("Tadil").AutoSize()

        grdinfo.RootTable.Columns("TafavotBandYe98").AutoSize()

        grdinfo.RootTable.Columns("HadeaghlDaryafti").AutoSize()
        grdinfo.RootTable.Columns("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400").AutoSize()
        grdinfo.RootTable.Columns("TafavotTatbigh_J_1_B_Alef_T_12").AutoSize()

        grdinfo.RootTable.Columns("Score_FogholadeRotbeBandi").AutoSize()
        grdinfo.RootTable.Columns("FogholadeRotbeBandi").AutoSize()
        grdinfo.RootTable.Columns("Score_Vige").AutoSize()
        grdinfo.RootTable.Columns("Vige").AutoSize()

        grdinfo.RootTable.Columns("FogholadeTakhassosi").AutoSize()
        grdinfo.RootTable.Columns("FogholadeKhas").AutoSize()
        grdinfo.RootTable.Columns("FogholadeMashaghelKhadamati").AutoSize()

        grdinfo.RootTable.Columns("Tarmim").AutoSize()

        grdinfo.RootTable.Columns("MSum").AutoSize()

    End Sub


End Class
