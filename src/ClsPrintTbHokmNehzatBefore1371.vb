''' <summary>
''' A DataTable whose constructor builds a fixed set of untyped columns. Most are named by string
''' literals, alongside fourteen pairs of Band columns, three separate birth-date parts and Noskhe,
''' which are named by constants. It has no query builder or InfoTable of its own, unlike the other
''' tables in this document.
''' </summary>
Public Class ClsPrintTbHokmNehzatBefore1371
    Inherits DataTable
    ''' <summary>
    ''' The columns exist as soon as the object is constructed. Calling _BuildTable again on the
    ''' same instance would raise a DuplicateNameException for the first repeated name.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Each letter from A to N has a plain column and an s-suffixed partner, fourteen pairs in all.
    ''' Only these, the birth-date parts and Noskhe have constants; every other column is named by a
    ''' literal in _BuildTable.
    ''' </summary>
    Public Const _BandA As String = "BandA"
    Public Const _BandAs As String = "BandAs"
    Public Const _BandB As String = "BandB"
    Public Const _BandBs As String = "BandBs"
    Public Const _BandC As String = "BandC"
    Public Const _BandCs As String = "BandCs"
    Public Const _BandD As String = "BandD"
    Public Const _BandDs As String = "BandDs"
    Public Const _BandE As String = "BandE"
    Public Const _BandEs As String = "BandEs"
    Public Const _BandF As String = "BandF"
    Public Const _BandFs As String = "BandFs"
    Public Const _BandG As String = "BandG"
    Public Const _BandGs As String = "BandGs"
    Public Const _BandH As String = "BandH"
    Public Const _BandHs As String = "BandHs"
    Public Const _BandI As String = "BandI"
    Public Const _BandIs As String = "BandIs"
    Public Const _BandJ As String = "BandJ"
    Public Const _BandJs As String = "BandJs"
    Public Const _BandK As String = "BandK"
    Public Const _BandKs As String = "BandKs"
    Public Const _BandL As String = "BandL"
    Public Const _BandLs As String = "BandLs"
    Public Const _BandM As String = "BandM"
    Public Const _BandMs As String = "BandMs"
    Public Const _BandN As String = "BandN"
    Public Const _BandNs As String = "BandNs"

    Public Const _DtBorn_Sal As String = "DtBorn_Sal"
    Public Const _DtBorn_Mah As String = "DtBorn_Mah"
    Public Const _DtBorn_Roz As String = "DtBorn_Roz"

    ''' <summary>
    ''' Noskhe is the last column added, so it sits at the highest column index.
    ''' </summary>
    Public Const _Noskhe As String = "Noskhe"

    Public Sub _BuildTable()
        ' TableName is the literal ClsTbHokmAllView, not this class's name, so code that looks
        ' this table up by name must use that string.
        TableName = "ClsTbHokmAllView"
        ' No column is given a type, so each one is a String column, and numeric or date data is
        ' stored as text.
        Columns.Add("Post")
        Columns.Add("Sal")
        Columns.Add("Mah")
        Columns.Add("Roz")
        Columns.Add("DtShoro")
        Columns.Add("Tabaghe")
        Columns.Add("Goroh")
        Columns.Add("Paye")
        Columns.Add("Madrak")
        Columns.Add("Reshte_Madrak")
        Columns.Add("Ostan_Sodor")
        Columns.Add("Shahrestan_Sodor")
        Columns.Add("Bakhsh_Sodor")
        Columns.Add("Dehestan_Sodor")
        Columns.Add("Ostan_Khedmat")
        Columns.Add("Shahrestan_Khedmat")
        Columns.Add("Bakhsh_Khedmat")
        Columns.Add("Dehestan_Khedmat")
        Columns.Add("VahedSazmani")
        Columns.Add("RadifEstekdam")
        Columns.Add("DtEjra")
        Columns.Add("DtSodor")
        Columns.Add("Sn")
        Columns.Add("DtGozinesh")
        Columns.Add("SnGozinesh")
        Columns.Add("NameMasol")
        Columns.Add("FamilyMasol")
        Columns.Add("PostMasol")
        Columns.Add("ReshtehShoghli")
        Columns.Add("Rasteh")

        ' ID columns are plain String columns as well, and no primary key or uniqueness constraint
        ' is set on them.
        Columns.Add("ID_TbHokmAll")
        Columns.Add("ID_TbPrs")
        Columns.Add("TypeHokm")
        Columns.Add("Sharh") 'شرح
        Columns.Add("Taahol")
        Columns.Add("Olad")
        Columns.Add("CodePardakht")
        Columns.Add("SharhPardakht")
        Columns.Add("FiNew")
        Columns.Add("ID_TbHokmAllItem")
        Columns.Add("Code")
        Columns.Add("Name")
        Columns.Add("Family")

        Columns.Add("NFather")

        Columns.Add("CMeli")
        Columns.Add("ShSh")
        Columns.Add("serialSh")
        Columns.Add("DtBorn")
        Columns.Add("MSodor")
        Columns.Add("Jensiat")
        Columns.Add("madrak")

        Columns.Add("Isar")
        Columns.Add("TypeSandoughBazneshastegi")
        Columns.Add("ShMostakhdem")
        Columns.Add("SeriHarf")
        Columns.Add("SeriNumber")
        Columns.Add("Mborn")
        Columns.Add("TypeEstekhdam")


        ' Band columns are added in letter order, with each s partner placed directly after its
        ' base column, matching the order of the constants.
        Columns.Add(_BandA)
        Columns.Add(_BandAs)
        Columns.Add(_BandB)
        Columns.Add(_BandBs)
        Columns.Add(_BandC)
        Columns.Add(_BandCs)
        Columns.Add(_BandD)
        Columns.Add(_BandDs)
        Columns.Add(_BandE)
        Columns.Add(_BandEs)
        Columns.Add(_BandF)
        Columns.Add(_BandFs)
        Columns.Add(_BandG)
        Columns.Add(_BandGs)
        Columns.Add(_BandH)
        Columns.Add(_BandHs)
        Columns.Add(_BandI)
        Columns.Add(_BandIs)
        Columns.Add(_BandJ)
        Columns.Add(_BandJs)
        Columns.Add(_BandK)
        Columns.Add(_BandKs)
        Columns.Add(_BandL)
        Columns.Add(_BandLs)
        Columns.Add(_BandM)
        Columns.Add(_BandMs)
        Columns.Add(_BandN)
        Columns.Add(_BandNs)


        ' The whole DtBorn column was added earlier. These three columns hold its parts
        ' separately, and nothing in this class keeps the four in step.
        Columns.Add(_DtBorn_Sal)
        Columns.Add(_DtBorn_Mah)
        Columns.Add(_DtBorn_Roz)

        Columns.Add(_Noskhe)
    End Sub
End Class
