''' <summary>
''' Defines an in-memory table for rows that join three database tables (Tb59, Tb60 and Tb22),
''' together with the SQL select list that produces those rows. The constructor lays out the
''' columns. The shared _GetSqlCommand returns column expressions whose aliases include every column
''' name the table declares, so a query result can be matched to the table by name. The nested
''' InfoTable is a separate holder with one field per value, where a few identifiers and codes are
''' typed as Long or Integer instead of String. The parts share no state; they are tied together
''' only by these matching names.
''' </summary>
Public Class ClsTbHokmAllView
    Inherits Data.DataTable
    Sub New()
        ' Every new instance runs _BuildTable once, so the table always starts with the same name
        ' and column set before any rows are added.
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Columns.Add with only a name creates a String-typed column, so every value here is held as
    ''' text, whatever type the source column has in the database.
    ''' </summary>
    Public Sub _BuildTable()
        ' TableName gives the table a fixed name, which is the name other code sees when the table
        ' is placed in a DataSet or serialized.
        Me.TableName = "ClsTbHokmAllView"
        ' The first group of columns receives values that _GetSqlCommand reads from Tb59, listed
        ' here in the same order as in the select list.
        Me.Columns.Add("Post")
        Me.Columns.Add("Sal")
        Me.Columns.Add("Mah")
        Me.Columns.Add("Roz")
        Me.Columns.Add("DtShoro")
        Me.Columns.Add("Tabaghe")
        Me.Columns.Add("Goroh")
        Me.Columns.Add("Paye")
        Me.Columns.Add("Madrak")
        Me.Columns.Add("Reshte_Madrak")
        Me.Columns.Add("Ostan_Sodor")
        Me.Columns.Add("Shahrestan_Sodor")
        Me.Columns.Add("Bakhsh_Sodor")
        Me.Columns.Add("Dehestan_Sodor")
        Me.Columns.Add("Ostan_Khedmat")
        Me.Columns.Add("Shahrestan_Khedmat")
        Me.Columns.Add("Bakhsh_Khedmat")
        Me.Columns.Add("Dehestan_Khedmat")
        Me.Columns.Add("VahedSazmani")
        Me.Columns.Add("RadifEstekdam")
        Me.Columns.Add("DtEjra")
        Me.Columns.Add("DtSodor")
        Me.Columns.Add("Sn")
        Me.Columns.Add("DtGozinesh")
        Me.Columns.Add("SnGozinesh")
        Me.Columns.Add("NameMasol")
        Me.Columns.Add("FamilyMasol")
        Me.Columns.Add("PostMasol")
        Me.Columns.Add("ReshtehShoghli")
        Me.Columns.Add("Rasteh")
        ' ID_TbHokmAll and ID_TbPrs are string columns here, while InfoTable stores the same
        ' values as Long, so moving a value between the two needs a conversion.
        Me.Columns.Add("ID_TbHokmAll")
        Me.Columns.Add("ID_TbPrs")
        Me.Columns.Add("TypeHokm")
        Me.Columns.Add("Sharh")
        Me.Columns.Add("Taahol")
        Me.Columns.Add("Olad")
        Me.Columns.Add("CodePardakht")
        Me.Columns.Add("SharhPardakht")
        Me.Columns.Add("FiNew")
        ' From here on the names match Tb60 aliases and then Tb22 aliases; the table keeps the
        ' select list's order.
        Me.Columns.Add("ID_TbHokmAllItem")
        Me.Columns.Add("Code")
        Me.Columns.Add("Name")
        Me.Columns.Add("Family")
        Me.Columns.Add("NFather")
        Me.Columns.Add("CMeli")
        Me.Columns.Add("ShSh")
        Me.Columns.Add("serialSh")
        Me.Columns.Add("DtBorn")
        Me.Columns.Add("MSodor")
        Me.Columns.Add("Jensiat")
        Me.Columns.Add("madrak")
        Me.Columns.Add("Isar")
        Me.Columns.Add("TypeSandoughBazneshastegi")
        Me.Columns.Add("ShMostakhdem")
        Me.Columns.Add("SeriHarf")
        Me.Columns.Add("SeriNumber")
        Me.Columns.Add("Mborn")
        Me.Columns.Add("TypeEstekhdam")
    End Sub
    ''' <summary>
    ''' The result is only the comma-separated column list: it has no SELECT keyword, no FROM clause
    ''' and no line breaks. The caller must add those and must make Tb59, Tb60 and Tb22 valid table
    ''' names or aliases in the FROM clause. Otherwise every prefixed column reference here fails.
    ''' </summary>
    Shared Function _GetSqlCommand() As String
        ' Each line below appends one expression that ends in a comma, except the final one, so
        ' the list can be placed directly between SELECT and FROM.
        Dim SQL As String = String.Empty
        SQL += "Tb59.Col628 as Post,"
        SQL += "Tb59.Col629 as Sal,"
        SQL += "Tb59.Col630 as Mah,"
        SQL += "Tb59.Col631 as Roz,"
        SQL += "Tb59.Col632 as DtShoro,"
        SQL += "Tb59.Col633 as Tabaghe,"
        SQL += "Tb59.Col634 as Goroh,"
        SQL += "Tb59.Col635 as Paye,"
        SQL += "Tb59.Col636 as Madrak,"
        SQL += "Tb59.Col637 as Reshte_Madrak,"
        SQL += "Tb59.Col638 as Ostan_Sodor,"
        SQL += "Tb59.Col639 as Shahrestan_Sodor,"
        SQL += "Tb59.Col640 as Bakhsh_Sodor,"
        SQL += "Tb59.Col641 as Dehestan_Sodor,"
        SQL += "Tb59.Col642 as Ostan_Khedmat,"
        SQL += "Tb59.Col643 as Shahrestan_Khedmat,"
        SQL += "Tb59.Col644 as Bakhsh_Khedmat,"
        SQL += "Tb59.Col645 as Dehestan_Khedmat,"
        SQL += "Tb59.Col646 as VahedSazmani,"
        SQL += "Tb59.Col647 as RadifEstekdam,"
        SQL += "Tb59.Col648 as DtEjra,"
        SQL += "Tb59.Col649 as DtSodor,"
        SQL += "Tb59.Col650 as Sn,"
        SQL += "Tb59.Col651 as DtGozinesh,"
        SQL += "Tb59.Col652 as SnGozinesh,"
        SQL += "Tb59.Col653 as NameMasol,"
        SQL += "Tb59.Col654 as FamilyMasol,"
        SQL += "Tb59.Col655 as PostMasol,"
        SQL += "Tb59.Col656 as ReshtehShoghli,"
        SQL += "Tb59.Col657 as Rasteh,"
        SQL += "Tb59.Col658 as ID_TbHokmAll,"
        SQL += "Tb59.Col659 as ID_TbPrs,"
        ' Col667 is listed before Col666, so the select order follows the aliases, not the source
        ' column numbers.
        SQL += "Tb59.Col667 as TypeHokm,"
        SQL += "Tb59.Col666 as Sharh,"
        SQL += "Tb59.Col669 as TypeGhanon,"
        SQL += "Tb59.Col670 as Taahol,"
        SQL += "Tb59.Col671 as Olad,"
        ' These four values come from Tb60. How a Tb59 row pairs with Tb60 rows depends on the
        ' join condition, which the caller writes.
        SQL += "Tb60.Col660 as CodePardakht,"
        SQL += "Tb60.Col668 as SharhPardakht,"
        SQL += "Tb60.Col662 as FiNew,"
        SQL += "Tb60.Col665 as ID_TbHokmAllItem,"
        ' The remaining values come from Tb22. Here too, the link to the other two tables comes
        ' only from the caller's join.
        SQL += "Tb22.Col135 as Code,"
        SQL += "Tb22.Col136 as Name,"
        SQL += "Tb22.Col137 as Family,"
        SQL += "Tb22.Col138 as NFather,"
        SQL += "Tb22.Col139 as CMeli,"
        SQL += "Tb22.Col140 as ShSh,"
        SQL += "Tb22.Col141 as serialSh,"
        SQL += "Tb22.Col142 as DtBorn,"
        SQL += "Tb22.Col143 as MSodor,"
        SQL += "Tb22.Col144 as Jensiat,"
        SQL += "Tb22.Col210 as madrak,"
        SQL += "Tb22.Col147 as Isar,"
        SQL += "Tb22.Col148 as TypeSandoughBazneshastegi,"
        SQL += "Tb22.Col168 as ShMostakhdem,"
        SQL += "Tb22.Col174 as SeriHarf,"
        SQL += "Tb22.Col175 as SeriNumber,"
        SQL += "Tb22.Col177 as Mborn,"
        ' This last expression has no trailing comma, so text added after it must start with a
        ' space before FROM.
        SQL += "Tb22.Col178 as TypeEstekhdam"
        Return SQL
    End Function
    ''' <summary>
    ''' Every field starts at String.Empty or 0, so an instance whose fields were never assigned can
    ''' be told apart only by these defaults, not by Nothing.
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
        ''' The ID fields are Long and default to 0, so a 0 here means either that no value was
        ''' assigned or that the source value really was zero.
        ''' </summary>
        Public _ID_TbHokmAll As Long = 0
        Public _ID_TbPrs As Long = 0
        Public _TypeHokm As String = String.Empty
        Public _Sharh As String = String.Empty
        Public _TypeGhanon As String = String.Empty
        Public _Taahol As String = String.Empty
        Public _Olad As String = String.Empty
        ''' <summary>
        ''' _CodePardakht is an Integer while _FiNew is a Long, so values beyond the Integer range
        ''' fit only in the latter.
        ''' </summary>
        Public _CodePardakht As Integer = 0
        Public _SharhPardakht As String = String.Empty
        Public _FiNew As Long = 0
        Public _ID_TbHokmAllItem As Long = 0
        Public _Code As String = String.Empty
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _NFather As String = String.Empty
        Public _CMeli As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _serialSh As String = String.Empty
        Public _DtBorn As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _Jensiat As String = String.Empty
        Public _Isar As String = String.Empty
        Public _Estekhdam As String = String.Empty
        Public _ShMostakhdem As String = String.Empty
        Public _SeriHarf As String = String.Empty
        Public _SeriNumber As String = String.Empty
        Public _MBorn As String = String.Empty
        ''' <summary>
        ''' _TypeEstekhdam is an Integer, while the table column of the same name holds text, so the
        ''' value must be parsed when copied from a row.
        ''' </summary>
        Public _TypeEstekhdam As Integer = 0
    End Class
End Class
