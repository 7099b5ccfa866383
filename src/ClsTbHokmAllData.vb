' Describes Tb59 for code that reads or writes it. The constants give each field a readable name
' and a stored ColNNN name, and _BuildTable shapes this DataTable with the readable names.
' _GetSqlCommand yields a select list that aliases each stored column back to its readable name,
' so a result set from it maps onto this table by name. _AddColumns translates a single readable
' name into its stored one, and InfoTable carries one row's values as typed fields with no link to
' the table itself.
Imports System.Data
Public Class ClsTbHokmAllData : Inherits DataTable
    'name table
    'using : hokm
    Public Const _TablesName As String = "Tb59"
    ''' <summary>
    ''' Each readable name below is used in three places: as a DataTable column name in _BuildTable,
    ''' as a Case label in _AddColumns, and, written out literally, as an alias in _GetSqlCommand.
    ''' Renaming one means updating that literal alias too, or the loaded column will not match.
    ''' </summary>
    Public Const _Post As String = "Post"
    Public Const _Sal As String = "Sal"
    Public Const _Mah As String = "Mah"
    Public Const _Roz As String = "Roz"
    Public Const _DtShoro As String = "DtShoro"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _Goroh As String = "Goroh"
    Public Const _Paye As String = "Paye"
    Public Const _Madrak As String = "Madrak"
    Public Const _Reshte_Madrak As String = "Reshte_Madrak"
    ''' <summary>
    ''' The four _Sodor names and the four _Khedmat names form parallel groups that map to the
    ''' consecutive columns Col638 to Col641 and Col642 to Col645.
    ''' </summary>
    Public Const _Ostan_Sodor As String = "Ostan_Sodor"
    Public Const _Shahrestan_Sodor As String = "Shahrestan_Sodor"
    Public Const _Bakhsh_Sodor As String = "Bakhsh_Sodor"
    Public Const _Dehestan_Sodor As String = "Dehestan_Sodor"
    Public Const _Ostan_Khedmat As String = "Ostan_Khedmat"
    Public Const _Shahrestan_Khedmat As String = "Shahrestan_Khedmat"
    Public Const _Bakhsh_Khedmat As String = "Bakhsh_Khedmat"
    Public Const _Dehestan_Khedmat As String = "Dehestan_Khedmat"
    Public Const _VahedSazmani As String = "VahedSazmani"
    Public Const _RadifEstekdam As String = "RadifEstekdam"
    Public Const _DtEjra As String = "DtEjra"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _Sn As String = "Sn"
    Public Const _DtGozinesh As String = "DtGozinesh"
    Public Const _SnGozinesh As String = "SnGozinesh"
    Public Const _NameMasol As String = "NameMasol"
    Public Const _FamilyMasol As String = "FamilyMasol"
    Public Const _PostMasol As String = "PostMasol"
    Public Const _ReshtehShoghli As String = "ReshtehShoghli"
    Public Const _Rasteh As String = "Rasteh"
    Public Const _ID_TbHokmAll As String = "ID_TbHokmAll"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _Sharh As String = "Sharh"
    Public Const _TypeHokm As String = "TypeHokm"
    Public Const _TypeGhanon As String = "TypeGhanon"
    Public Const _Taahol As String = "Taahol"
    Public Const _Olad As String = "Olad"


    'name columns
    Public Const _Col_Post As String = "Col628"
    ''' <summary>
    ''' Stored column numbers run from Col628 to Col659, then Col666, Col667 and Col669 to Col671.
    ''' The skipped numbers Col660, Col662, Col664, Col665 and Col668 are the columns of Tb60 in
    ''' ClsTbHokmAllItemData, so a new number must not reuse one of those.
    ''' </summary>
    Public Const _Col_Sal As String = "Col629"
    Public Const _Col_Mah As String = "Col630"
    Public Const _Col_Roz As String = "Col631"
    Public Const _Col_DtShoro As String = "Col632"
    Public Const _Col_Tabaghe As String = "Col633"
    Public Const _Col_Goroh As String = "Col634"
    Public Const _Col_Paye As String = "Col635"
    Public Const _Col_Madrak As String = "Col636"
    Public Const _Col_Reshte_Madrak As String = "Col637"
    Public Const _Col_Ostan_Sodor As String = "Col638"
    Public Const _Col_Shahrestan_Sodor As String = "Col639"
    Public Const _Col_Bakhsh_Sodor As String = "Col640"
    Public Const _Col_Dehestan_Sodor As String = "Col641"
    Public Const _Col_Ostan_Khedmat As String = "Col642"
    Public Const _Col_Shahrestan_Khedmat As String = "Col643"
    Public Const _Col_Bakhsh_Khedmat As String = "Col644"
    Public Const _Col_Dehestan_Khedmat As String = "Col645"
    Public Const _Col_VahedSazmani As String = "Col646"
    Public Const _Col_RadifEstekdam As String = "Col647"
    Public Const _Col_DtEjra As String = "Col648"
    Public Const _Col_DtSodor As String = "Col649"
    Public Const _Col_Sn As String = "Col650"
    Public Const _Col_DtGozinesh As String = "Col651"
    Public Const _Col_SnGozinesh As String = "Col652"
    Public Const _Col_NameMasol As String = "Col653"
    Public Const _Col_FamilyMasol As String = "Col654"
    Public Const _Col_PostMasol As String = "Col655"
    Public Const _Col_ReshtehShoghli As String = "Col656"
    Public Const _Col_Rasteh As String = "Col657"
    Public Const _Col_ID_TbHokmAll As String = "Col658"
    ''' <summary>
    ''' These two ID columns are the only fields that InfoTable holds as Long rather than String.
    ''' </summary>
    Public Const _Col_ID_TbPrs As String = "Col659"
    Public Const _Col_Sharh As String = "Col666"
    Public Const _Col_TypeHokm As String = "Col667"
    Public Const _Col_TypeGhanon As String = "Col669"
    Public Const _Col_Taahol As String = "Col670"
    Public Const _Col_Olad As String = "Col671"

    ''' <summary>
    ''' Builds the columns at once, so every instance has all 37 columns and the table name Tb59
    ''' before any row is added.
    ''' </summary>
    Sub New()
        MyBase.New()
        _BuildTable()

    End Sub

    ''' <summary>
    ''' Columns.Add with only a name creates String columns, so dates, numbers and IDs are all held
    ''' as text here. The constructor already calls this, and a second call on the same instance
    ''' throws DuplicateNameException because the names are already taken.
    ''' </summary>
    Public Sub _BuildTable()
        Me.TableName = _TablesName
        Me.Columns.Add(_Post)
        Me.Columns.Add(_Sal)
        Me.Columns.Add(_Mah)
        Me.Columns.Add(_Roz)
        Me.Columns.Add(_DtShoro)
        Me.Columns.Add(_Tabaghe)
        Me.Columns.Add(_Goroh)
        Me.Columns.Add(_Paye)
        Me.Columns.Add(_Madrak)
        Me.Columns.Add(_Reshte_Madrak)
        Me.Columns.Add(_Ostan_Sodor)
        Me.Columns.Add(_Shahrestan_Sodor)
        Me.Columns.Add(_Bakhsh_Sodor)
        Me.Columns.Add(_Dehestan_Sodor)
        Me.Columns.Add(_Ostan_Khedmat)
        Me.Columns.Add(_Shahrestan_Khedmat)
        Me.Columns.Add(_Bakhsh_Khedmat)
        Me.Columns.Add(_Dehestan_Khedmat)
        Me.Columns.Add(_VahedSazmani)
        Me.Columns.Add(_RadifEstekdam)
        Me.Columns.Add(_DtEjra)
        Me.Columns.Add(_DtSodor)
        Me.Columns.Add(_Sn)
        Me.Columns.Add(_DtGozinesh)
        Me.Columns.Add(_SnGozinesh)
        Me.Columns.Add(_NameMasol)
        Me.Columns.Add(_FamilyMasol)
        Me.Columns.Add(_PostMasol)
        Me.Columns.Add(_ReshtehShoghli)
        Me.Columns.Add(_Rasteh)
        Me.Columns.Add(_ID_TbHokmAll)
        Me.Columns.Add(_ID_TbPrs)
        Me.Columns.Add(_Sharh)
        Me.Columns.Add(_TypeHokm)
        Me.Columns.Add(_TypeGhanon)
        Me.Columns.Add(_Taahol)
        Me.Columns.Add(_Olad)
    End Sub

    ''' <summary>
    ''' Translates a readable name into its stored column name: "Sal" gives "Col629" and "Olad"
    ''' gives "Col671". Any name not listed falls through to Return Nothing. Under Option Compare
    ''' Binary this includes a differently cased name. Callers must therefore test for Nothing
    ''' before putting the result into a query.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        Select Case _str
            Case _Bakhsh_Khedmat : Return _Col_Bakhsh_Khedmat
            Case _Bakhsh_Sodor : Return _Col_Bakhsh_Sodor
            Case _Dehestan_Khedmat : Return _Col_Dehestan_Khedmat
            Case _Dehestan_Sodor : Return _Col_Dehestan_Sodor
            Case _DtEjra : Return _Col_DtEjra
            Case _DtGozinesh : Return _Col_DtGozinesh
            Case _DtShoro : Return _Col_DtShoro
            Case _DtSodor : Return _Col_DtSodor
            Case _FamilyMasol : Return _Col_FamilyMasol
            Case _Goroh : Return _Col_Goroh
            Case _ID_TbHokmAll : Return _Col_ID_TbHokmAll
            Case _ID_TbPrs : Return _Col_ID_TbPrs
            Case _Madrak : Return _Col_Madrak
            Case _Mah : Return _Col_Mah
            Case _NameMasol : Return _Col_NameMasol
            Case _Ostan_Khedmat : Return _Col_Ostan_Khedmat
            Case _Ostan_Sodor : Return _Col_Ostan_Sodor
            Case _Paye : Return _Col_Paye
            Case _Post : Return _Col_Post
            Case _PostMasol : Return _Col_PostMasol
            Case _RadifEstekdam : Return _Col_RadifEstekdam
            Case _Rasteh : Return _Col_Rasteh
            Case _Reshte_Madrak : Return _Col_Reshte_Madrak
            Case _ReshtehShoghli : Return _Col_ReshtehShoghli
            Case _Roz : Return _Col_Roz
            Case _Sal : Return _Col_Sal
            Case _Shahrestan_Khedmat : Return _Col_Shahrestan_Khedmat
            Case _Shahrestan_Sodor : Return _Col_Shahrestan_Sodor
            Case _Sn : Return _Col_Sn
            Case _SnGozinesh : Return _Col_SnGozinesh
            Case _Tabaghe : Return _Col_Tabaghe
            Case _VahedSazmani : Return _Col_VahedSazmani
            Case _Sharh : Return _Col_Sharh
            Case _TypeHokm : Return _Col_TypeHokm
            Case _Shahrestan_Khedmat : Return _Col_Shahrestan_Khedmat
            Case _TypeGhanon : Return _Col_TypeGhanon
            Case _Taahol : Return _Col_Taahol
            Case _Olad : Return _Col_Olad
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns only the column part of a SELECT: 37 comma-separated entries of the form Tb59.ColNNN
    ''' as Name, with no comma after the last. Qualifying each column with Tb59 keeps it unambiguous
    ''' when the table is joined with another. The order equals _BuildTable's column order.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim str As String = String.Empty
        str &= "Tb59.Col628 as Post,"
        str &= "Tb59.Col629 as Sal,"
        str &= "Tb59.Col630 as Mah,"
        str &= "Tb59.Col631 as Roz,"
        str &= "Tb59.Col632 as DtShoro,"
        str &= "Tb59.Col633 as Tabaghe,"
        str &= "Tb59.Col634 as Goroh,"
        str &= "Tb59.Col635 as Paye,"
        str &= "Tb59.Col636 as Madrak,"
        str &= "Tb59.Col637 as Reshte_Madrak,"
        str &= "Tb59.Col638 as Ostan_Sodor,"
        str &= "Tb59.Col639 as Shahrestan_Sodor,"
        str &= "Tb59.Col640 as Bakhsh_Sodor,"
        str &= "Tb59.Col641 as Dehestan_Sodor,"
        str &= "Tb59.Col642 as Ostan_Khedmat,"
        str &= "Tb59.Col643 as Shahrestan_Khedmat,"
        str &= "Tb59.Col644 as Bakhsh_Khedmat,"
        str &= "Tb59.Col645 as Dehestan_Khedmat,"
        str &= "Tb59.Col646 as VahedSazmani,"
        str &= "Tb59.Col647 as RadifEstekdam,"
        str &= "Tb59.Col648 as DtEjra,"
        str &= "Tb59.Col649 as DtSodor,"
        str &= "Tb59.Col650 as Sn,"
        str &= "Tb59.Col651 as DtGozinesh,"
        str &= "Tb59.Col652 as SnGozinesh,"
        str &= "Tb59.Col653 as NameMasol,"
        str &= "Tb59.Col654 as FamilyMasol,"
        str &= "Tb59.Col655 as PostMasol,"
        str &= "Tb59.Col656 as ReshtehShoghli,"
        str &= "Tb59.Col657 as Rasteh,"
        str &= "Tb59.Col658 as ID_TbHokmAll,"
        str &= "Tb59.Col659 as ID_TbPrs,"
        str &= "Tb59.Col666 as Sharh,"
        str &= "Tb59.Col667 as TypeHokm,"
        str &= "Tb59.Col669 as TypeGhanon,"
        str &= "Tb59.Col670 as Taahol,"
        ' The last entry has no comma, so adding a column also means adding a comma to this line.
        str &= "Tb59.Col671 as Olad"
        Return str
    End Function

    ''' <summary>
    ''' Holds one Tb59 row in memory with one public field per readable column name. Every field
    ''' starts as an empty string or 0, so an unset value cannot be told apart from a stored empty
    ''' or zero value.
    ''' </summary>
    Public Class InfoTable
        Public _Post As String = String.Empty
        Public _Sal As String = String.Empty
        Public _Mah As String = String.Empty
        Public _Roz As String = String.Empty
        Public _DtShoro As String = String.Empty
        Public _Tabaghe As String = String.Empty
        Public _Goroh As String = String.Empty
        Public _Paye As String = String.Empty
        Public _Madrak As String = String.Empty
        Public _Reshte_Madrak As String = String.Empty
        Public _Ostan_Sodor As String = String.Empty
        Public _Shahrestan_Sodor As String = String.Empty
        Public _Bakhsh_Sodor As String = String.Empty
        Public _Dehestan_Sodor As String = String.Empty
        Public _Ostan_Khedmat As String = String.Empty
        Public _Shahrestan_Khedmat As String = String.Empty
        Public _Bakhsh_Khedmat As String = String.Empty
        Public _Dehestan_Khedmat As String = String.Empty
        Public _VahedSazmani As String = String.Empty
        Public _RadifEstekdam As String = String.Empty
        Public _DtEjra As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _Sn As String = String.Empty
        Public _DtGozinesh As String = String.Empty
        Public _SnGozinesh As String = String.Empty
        Public _NameMasol As String = String.Empty
        Public _FamilyMasol As String = String.Empty
        Public _PostMasol As String = String.Empty
        Public _ReshtehShoghli As String = String.Empty
        Public _Rasteh As String = String.Empty
        ''' <summary>
        ''' The IDs are Long, while every other field, dates included, is a string, matching the
        ''' text columns of the DataTable.
        ''' </summary>
        Public _ID_TbHokmAll As Long = 0L
        Public _ID_TbPrs As Long = 0L
        Public _Sharh As String = String.Empty
        Public _TypeHokm As String = String.Empty
        Public _TypeGhanon As String = String.Empty
        Public _Taahol As String = String.Empty
        Public _Olad As String = String.Empty
        Sub New()
        End Sub
    End Class
End Class
