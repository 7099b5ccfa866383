' Searches the records stored in Tb69 for people matching a set of criteria and returns them as a
' ClsTbH580View. The SELECT columns come from ClsTbH580View._GetSqlCommand, over Tb69 inner-joined
' to Tb22. Each criterion that is set adds one equality condition on a column decrypted with
' DecryptByPassPhrase, plus a named parameter. RunLetter collects the condition text, while the
' ClsDataBase object holds the SQL and the parallel lists of parameter names and values. After the
' criteria come, in this order, an optional list of ids, an override for the Edited status and an
' optional latest-serial subquery; then db._ReadData runs the statement.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Partial Public Class ClsTbH580Access

#Region " Find Record For Person "
    ''' <summary>
    ''' Takes the criteria in _info and an optional list of person ids, and returns whatever
    ''' _ReadData produces for the assembled statement. A criterion adds a condition only when it
    ''' differs from its not-set value, so an InfoTable with nothing set returns every joined row.
    ''' When _lst is Nothing or empty, no id list is added. When _info._Status_TbH580 is _Edited,
    ''' most of what the criteria built is replaced; see the block near the end.
    ''' </summary>
    Public Function _SearchView_Prs(ByVal _info As ClsTbH580View.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing) As ClsTbH580View

        ' RunLetter holds the text that follows the Where keyword, without the keyword itself.
        ' Where becomes True once any condition has been written. Each later block reads it to
        ' decide whether a joining " and " must come first, and the end of the method reads it to
        ' decide whether to append a Where clause at all.
        Dim RunLetter As String
        Dim Where As Boolean
        ' This object carries the SQL text in _StrSql and the parallel lists _lstParameterName and
        ' _lstParameterValue that _ReadData uses when running the statement. Each block below adds
        ' one name and one value in the same order, so position i of both lists describes the same
        ' parameter.
        Dim db As New ClsDataBase
        ' The column list must match what ClsTbH580View expects when _ReadData fills it. Because
        ' this is an inner join on Tb69.Col746 = Tb22.Col170, a Tb69 row with no matching Tb22 row
        ' never appears in the result, whatever the criteria.
        db._StrSql = " Select " & ClsTbH580View._GetSqlCommand(True) & " From Tb69"
        db._StrSql &= " inner join Tb22 on "
        db._StrSql &= "Tb69.Col746="
        db._StrSql &= "Tb22.Col170"
        ' Starting empty and False means that if no criterion is set, no Where clause is appended
        ' and the statement returns all rows of the join.
        RunLetter = String.Empty
        Where = False

        ' Each criterion is skipped when it holds its "not set" value. For strings that is
        ' String.Empty, and VB string comparison treats Nothing as equal to "", so unset strings
        ' are skipped too. For value types it is Nothing, meaning the type's default, so a value
        ' of 0 cannot be searched for. For the Calrorio codes it is -1.
        With _info

            ' Each block follows the same pattern: test the field against its not-set value, add "
            ' and " if a condition already exists, set Where, append the condition, then add the
            ' parameter name and value. The first block skips the " and " test because nothing can
            ' come before it. For example, with only _Adress and _CMeli set, RunLetter becomes the
            ' Address condition, " and ", then the CMeli condition, and the lists hold @Address
            ' then @CMeli.
            If ._Adress <> String.Empty Then
                Where = True
                ' The stored value is decrypted inside the query with the passphrase from
                ' ClsDataBase._Keys, written into the SQL as a string literal, then converted to
                ' nvarchar(max), so the match is an exact comparison with the decrypted text. The
                ' search value is sent as a parameter rather than placed in the text. Most later
                ' column names carry no table prefix, so they depend on being unambiguous across
                ' Tb69 and Tb22; SQL Server rejects an unqualified name found in both tables.
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col776))=@Address"
                ' The placeholder written into RunLetter and the name added here must be spelled
                ' identically, or the parameter has nothing to bind to.
                db._lstParameterName.Add("@Address")
                db._lstParameterValue.Add(._Adress)
            End If

            If ._Calculated_Parameter_TbH580 <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col936))=@Calculated_Parameter_TbH580"
                db._lstParameterName.Add("@Calculated_Parameter_TbH580")
                db._lstParameterValue.Add(._Calculated_Parameter_TbH580)
            End If

            If ._Current_Parameter_TbH580 <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col937))=@Current_Parameter_TbH580"
                db._lstParameterName.Add("@Current_Parameter_TbH580")
                db._lstParameterValue.Add(._Current_Parameter_TbH580)
            End If

            If ._Bimeh <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col767))=@Bimeh"
                db._lstParameterName.Add("@Bimeh")
                db._lstParameterValue.Add(._Bimeh)
            End If

            ' The order of these blocks sets the order of conditions in RunLetter and of entries
            ' in both parameter lists. Because all conditions are joined with and, moving a block
            ' changes only that order, not which rows match, as long as its name and value stay
            ' together.
            If ._ID_Mantaghe <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col795))=@ID_Mantaghe"
                db._lstParameterName.Add("@ID_Mantaghe")
                db._lstParameterValue.Add(._ID_Mantaghe)
            End If

            If ._ChildNo <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col967))=@ChildNo"
                db._lstParameterName.Add("@ChildNo")
                db._lstParameterValue.Add(._ChildNo)
            End If

            If ._ID_Mantaghe_Sodor <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2157))=@ID_Mantaghe_Sodor"
                db._lstParameterName.Add("@ID_Mantaghe_Sodor")
                db._lstParameterValue.Add(._ID_Mantaghe_Sodor)
            End If

            If ._CMeli <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col751))=@CMeli"
                db._lstParameterName.Add("@CMeli")
                db._lstParameterValue.Add(._CMeli)
            End If

            If ._Cshobe <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col775))=@Cshobe"
                db._lstParameterName.Add("@Cshobe")
                db._lstParameterValue.Add(._Cshobe)
            End If

            ' Date criteria such as this one are strings compared for exact equality with the
            ' decrypted text. A date matches only if it is written exactly as stored, and no range
            ' or partial-date search is possible here.
            If ._DtBargharari <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col770))=@DtBargharari"
                db._lstParameterName.Add("@DtBargharari")
                db._lstParameterValue.Add(._DtBargharari)
            End If


            If ._dtEjra <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769))=@dtEjra"
                db._lstParameterName.Add("@dtEjra")
                db._lstParameterValue.Add(._dtEjra)
            End If

            If ._DtBorn <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col754))=@DtBorn"
                db._lstParameterName.Add("@DtBorn")
                db._lstParameterValue.Add(._DtBorn)
            End If

            If ._dtEstekhdam <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col762))=@dtEstekhdam"
                db._lstParameterName.Add("@dtEstekhdam")
                db._lstParameterValue.Add(._dtEstekhdam)
            End If

            If ._DtMadrak <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col758))=@DtMadrak"
                db._lstParameterName.Add("@DtMadrak")
                db._lstParameterValue.Add(._DtMadrak)
            End If

            If ._TypeSandoughBazneshastegi <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col761))=@TypeSandoughBazneshastegi"
                db._lstParameterName.Add("@TypeSandoughBazneshastegi")
                db._lstParameterValue.Add(._TypeSandoughBazneshastegi)
            End If

            If ._Family <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col749))=@Family"
                db._lstParameterName.Add("@Family")
                ' Only _Family and _Name are passed through ClsGlobal._FixFarsi before being
                ' stored as parameter values. For these two, the decrypted column must equal the
                ' transformed input, while every other text criterion is matched exactly as
                ' supplied.
                db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Family))
            End If

            If ._Isar <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col760))=@Isar"
                db._lstParameterName.Add("@Isar")
                db._lstParameterValue.Add(._Isar)
            End If

            If ._Rank <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                ' _Rank filters Col1044, while _Rotbe further down filters Col765; these are
                ' separate criteria, and both conditions apply when both fields are set.
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1044))=@Rank"
                db._lstParameterName.Add("@Rank")
                db._lstParameterValue.Add(._Rank)
            End If

            If ._Jensiat <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col756))=@Jensiat"
                db._lstParameterName.Add("@Jensiat")
                db._lstParameterValue.Add(._Jensiat)
            End If

            If ._kPosti <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col779))=@kPosti"
                db._lstParameterName.Add("@kPosti")
                db._lstParameterValue.Add(._kPosti)
            End If

            If ._madrak <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col757))=@madrak"
                db._lstParameterName.Add("@madrak")
                db._lstParameterValue.Add(._madrak)
            End If

            If ._mBargharariHoghogh <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col771))=@mBargharariHoghogh"
                db._lstParameterName.Add("@mBargharariHoghogh")
                db._lstParameterValue.Add(._mBargharariHoghogh)
            End If

            If ._Mob <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col778))=@Mob"
                db._lstParameterName.Add("@Mob")
                db._lstParameterValue.Add(._Mob)
            End If

            If ._MsBargharari <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col768))=@MsBargharari"
                db._lstParameterName.Add("@MsBargharari")
                db._lstParameterValue.Add(._MsBargharari)
            End If

            If ._MSodor <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col755))=@MSodor"
                db._lstParameterName.Add("@MSodor")
                db._lstParameterValue.Add(._MSodor)
            End If

            If ._Name <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col748))=@Name"
                db._lstParameterName.Add("@Name")
                ' Same transformation as for _Family; no other text criterion in this method
                ' passes through ClsGlobal._FixFarsi.
                db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name))
            End If

            If ._Nbank <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col772))=@Nbank"
                db._lstParameterName.Add("@Nbank")
                db._lstParameterValue.Add(._Nbank)
            End If

            If ._NFather <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col750))=@NFather"
                db._lstParameterName.Add("@NFather")
                db._lstParameterValue.Add(._NFather)
            End If

            If ._Nshobe <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col774))=@Nshobe"
                db._lstParameterName.Add("@Nshobe")
                db._lstParameterValue.Add(._Nshobe)
            End If

            If ._ID_TbPost <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Co2128))=@ID_TbPost"
                db._lstParameterName.Add("@ID_TbPost")
                db._lstParameterValue.Add(._ID_TbPost)
            End If

            If ._Post <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col764))=@Post"
                db._lstParameterName.Add("@Post")
                db._lstParameterValue.Add(._Post)
            End If
            '---------------------------------------Calrorio-----------------------------------------------------------------------------------
            If ._CodeMSodor_Calrorio <> -1 Then
                ' The Calrorio codes use -1 as their not-set value, so, unlike the fields tested
                ' against Nothing, a code of 0 here is a real search value and produces a
                ' condition. A caller building an InfoTable has to leave these fields at -1 to
                ' avoid filtering on them.
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2118))=@CodeMSodor_Calrorio"
                db._lstParameterName.Add("@CodeMSodor_Calrorio")
                db._lstParameterValue.Add(._CodeMSodor_Calrorio)
            End If


            If ._CodeDastgah_Calrorio <> -1 Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2116))=@CodeDastgah_Calrorio"
                db._lstParameterName.Add("@CodeDastgah_Calrorio")
                db._lstParameterValue.Add(._CodeDastgah_Calrorio)
            End If

            If ._CodeShahresatanMahalKhedmat_Calrorio <> -1 Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2117))=@CodeShahresatanMahalKhedmat_Calrorio"
                db._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                db._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
            End If

            If ._CodeMSodor_Calrorio <> -1 Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2118))=@CodeMSodor_Calrorio_2"
                db._lstParameterName.Add("@CodeMSodor_Calrorio_2")
                db._lstParameterValue.Add(._CodeMSodor_Calrorio)
            End If

            If ._CodeMadrak_Calrorio <> -1 Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2119))=@CodeMadrak_Calrorio"
                db._lstParameterName.Add("@CodeMadrak_Calrorio")
                db._lstParameterValue.Add(._CodeMadrak_Calrorio)
            End If

            If ._CodeReshtehMadrak_Calrorio <> -1 Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2120))=@CodeReshtehMadrak_Calrorio"
                db._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                db._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
            End If

            ' Registered_Calrorio uses the default-value rule, not the -1 rule used by the other Calrorio
            ' fields.
            If ._Registered_Calrorio <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2306))=@Registered_Calrorio"
                db._lstParameterName.Add("@Registered_Calrorio")
                db._lstParameterValue.Add(._Registered_Calrorio)
            End If
            '----------------------------------------Calrorio-end-----------------------------------------------------------------------------
            If ._Raste <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col763))=@Raste"
                db._lstParameterName.Add("@Raste")
                db._lstParameterValue.Add(._Raste)
            End If

            If ._ReshteMadrak <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col759))=@ReshteMadrak"
                db._lstParameterName.Add("@ReshteMadrak")
                db._lstParameterValue.Add(._ReshteMadrak)
            End If


            If ._Rotbe <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                ' The placeholder @RotbeShoghli does not follow the field name _Rotbe. Only the
                ' placeholder in the text and the name in the list have to agree, so either can be
                ' renamed as long as both change together. The same holds for @Sn_Form, @Dt_Form
                ' and @Modiriat_TbH580 below.
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col765))=@RotbeShoghli"
                db._lstParameterName.Add("@RotbeShoghli")
                db._lstParameterValue.Add(._Rotbe)
            End If

            If ._PerfectTalent <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2131))=@PerfectTalent"
                db._lstParameterName.Add("@PerfectTalent")
                db._lstParameterValue.Add(._PerfectTalent)
            End If

            If ._Sabghe <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col781))=@Sabghe"
                db._lstParameterName.Add("@Sabghe")
                db._lstParameterValue.Add(._Sabghe)
            End If

            If ._serialSh <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col753))=@serialSh"
                db._lstParameterName.Add("@serialSh")
                db._lstParameterValue.Add(._serialSh)
            End If

            If ._ShHesab <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col773))=@ShHesab"
                db._lstParameterName.Add("@ShHesab")
                db._lstParameterValue.Add(._ShHesab)
            End If

            If ._ShMostakhdem <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col780))=@ShMostakhdem"
                db._lstParameterName.Add("@ShMostakhdem")
                db._lstParameterValue.Add(._ShMostakhdem)
            End If

            If ._ShSh <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col752))=@ShSh"
                db._lstParameterName.Add("@ShSh")
                db._lstParameterValue.Add(._ShSh)
            End If


            If ._Tabaghe <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col766))=@Tabaghe"
                db._lstParameterName.Add("@Tabaghe")
                db._lstParameterValue.Add(._Tabaghe)
            End If

            If ._Tel <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col777))=@Tel"
                db._lstParameterName.Add("@Tel")
                db._lstParameterValue.Add(._Tel)
            End If

            If ._tedad <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col782))=@Tedad"
                db._lstParameterName.Add("@Tedad")
                db._lstParameterValue.Add(._tedad)
            End If


            If ._Month <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col783))=@Month"
                db._lstParameterName.Add("@Month")
                db._lstParameterValue.Add(._Month)
            End If

            If ._Day <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col784))=@Day"
                db._lstParameterName.Add("@Day")
                db._lstParameterValue.Add(._Day)
            End If


            If ._MBorn <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col788))=@Mborn"
                db._lstParameterName.Add("@Mborn")
                db._lstParameterValue.Add(._MBorn)
            End If


            If ._TypeEstekhdam <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col789))=@TypeEstekhdam"
                db._lstParameterName.Add("@TypeEstekhdam")
                db._lstParameterValue.Add(._TypeEstekhdam)
            End If

            If ._SeriHarf <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col785))=@SeriHarf"
                db._lstParameterName.Add("@SeriHarf")
                db._lstParameterValue.Add(._SeriHarf)
            End If


            If ._SeriNumber <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col786))=@SeriNumber"
                db._lstParameterName.Add("@SeriNumber")
                db._lstParameterValue.Add(._SeriNumber)
            End If

            If ._SnDaftarKol <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col796))=@SnDaftarKol"
                db._lstParameterName.Add("@SnDaftarKol")
                db._lstParameterValue.Add(._SnDaftarKol)
            End If

            If ._SnForm <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col790))=@Sn_Form"
                db._lstParameterName.Add("@Sn_Form")
                db._lstParameterValue.Add(._SnForm)
            End If
            If ._DtForm <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col791))=@Dt_Form"
                db._lstParameterName.Add("@Dt_Form")
                db._lstParameterValue.Add(._DtForm)
            End If

            If ._GorohErfaghi <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col793))=@GorohErfaghi"
                db._lstParameterName.Add("@GorohErfaghi")
                db._lstParameterValue.Add(._GorohErfaghi)
            End If
            If ._GorohTashvighi <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col792))=@GorohTashvighi"
                db._lstParameterName.Add("@GorohTashvighi")
                db._lstParameterValue.Add(._GorohTashvighi)
            End If


            If ._TabagheTashvighi <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col794))=@TabagheTashvighi"
                db._lstParameterName.Add("@TabagheTashvighi")
                db._lstParameterValue.Add(._TabagheTashvighi)
            End If

            If ._Type_TbH580 <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col799))=@Type_TbH580"
                db._lstParameterName.Add("@Type_TbH580")
                db._lstParameterValue.Add(._Type_TbH580)
            End If
            ' _ID_TbPrs is tested against 0 directly rather than against Nothing. For a numeric
            ' field both tests skip the same value, so a person id of 0 never produces this
            ' condition here.
            If ._ID_TbPrs <> 0 Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746))=@ID_TbPrs"
                db._lstParameterName.Add("@ID_TbPrs")
                db._lstParameterValue.Add(._ID_TbPrs)
            End If

            If ._ID_Log_TbH580 <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col745))=@ID_Log_TbH580"
                db._lstParameterName.Add("@ID_Log_TbH580")
                db._lstParameterValue.Add(._ID_Log_TbH580)
            End If


            ' This condition is added when the status is anything other than _None, or when
            ' _Update_Status_TbH580 is _Yes even if the status is _None. For example, status _None
            ' with the update flag _Yes still filters Col798 on the value of _None, while status
            ' _None with any other flag adds nothing.
            If ._Status_TbH580 <> ClsGlobal._StateHokm._None Or ._Update_Status_TbH580 = ClsGlobal._Updated._Yes Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))=@Status_TbH580"
                db._lstParameterName.Add("@Status_TbH580")
                db._lstParameterValue.Add(._Status_TbH580)
            End If

            If ._DtRegister_TbH580 <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col747))=@DtRegister_TbH580"
                db._lstParameterName.Add("@DtRegister_TbH580")
                db._lstParameterValue.Add(._DtRegister_TbH580)
            End If

            If ._User_Modified <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col797))=@User_Modified"
                db._lstParameterName.Add("@User_Modified")
                db._lstParameterValue.Add(._User_Modified)
            End If

            If ._TimeRegister_TbH580 <> String.Empty Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col812))=@TimeRegister_TbH580"
                db._lstParameterName.Add("@TimeRegister_TbH580")
                db._lstParameterValue.Add(._TimeRegister_TbH580)
            End If

            ' The year, month and day parts are three independent equality filters, so setting
            ' only _Mah_Tajil_TbH580 matches that month in any year and on any day.
            If ._Sal_Tajil_TbH580 <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col819))=@Sal_Tajil_TbH580"
                db._lstParameterName.Add("@Sal_Tajil_TbH580")
                db._lstParameterValue.Add(._Sal_Tajil_TbH580)
            End If

            If ._Mah_Tajil_TbH580 <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col820))=@Mah_Tajil_TbH580"
                db._lstParameterName.Add("@Mah_Tajil_TbH580")
                db._lstParameterValue.Add(._Mah_Tajil_TbH580)
            End If


            If ._Roz_Tajil_TbH580 <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col821))=@Roz_Tajil_TbH580"
                db._lstParameterName.Add("@Roz_Tajil_TbH580")
                db._lstParameterValue.Add(._Roz_Tajil_TbH580)
            End If
            If ._SabegheModiriat_TbH580 <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col822))=@Modiriat_TbH580"
                db._lstParameterName.Add("@Modiriat_TbH580")
                db._lstParameterValue.Add(._SabegheModiriat_TbH580)
            End If

            If ._Ave_TbH580 <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col823))=@Ave_TbH580"
                db._lstParameterName.Add("@Ave_TbH580")
                db._lstParameterValue.Add(._Ave_TbH580)
            End If


            If ._hogh_TbH580 <> Nothing Then
                If Where Then RunLetter &= " and "
                Where = True
                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col824))=@hogh_TbH580"

                db._lstParameterName.Add("@hogh_TbH580")
                db._lstParameterValue.Add(._hogh_TbH580)
            End If

            ' The id list is applied only when _lst is not Nothing and holds at least one item.
            ' The count check matters because Item(0) below throws on an empty list.
            If Not IsNothing(_lst) Then
                If _lst.Count <> 0 Then
                    If Where Then RunLetter &= " And "
                    Where = True
                    ' Unlike the criteria above, the ids are written directly into the SQL text
                    ' rather than added to the parameter lists. Item(0) opens the list and the
                    ' loop puts a comma before each later id. For example, ids 5, 9 and 12 give "
                    ' in ( 5,9,12)", and a single id 5 gives " in ( 5)".
                    RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col746)) in ( " & _lst.Item(0)
                    For i = 1 To _lst.Count - 1
                        RunLetter &= "," & _lst.Item(i)
                    Next
                    RunLetter &= ")"
                End If
            End If

            ' When the status is _Edited, RunLetter is assigned rather than appended to. Every
            ' condition built above, including the id list, is discarded and replaced by two
            ' conditions: decrypted Col798 not equal to 5, and decrypted Col746 equal to
            ' @ID_TbPrs. Where is forced to True because the replacement always needs a Where
            ' clause. The Selection block below still runs afterwards and can append to this text.
            If ._Status_TbH580 = ClsGlobal._StateHokm._Edited Then
                Where = True
                RunLetter = " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col798))<>" & 5
                RunLetter &= " and "

                RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col746))=@ID_TbPrs"
                ' Both lists are cleared so that they hold only @ID_TbPrs, matching the rewritten
                ' text; otherwise the earlier names and values would be sent for placeholders that
                ' no longer appear. The id is added even when it is 0, because this branch does
                ' not test it.
                db._lstParameterName.Clear()
                db._lstParameterValue.Clear()
                db._lstParameterName.Add("@ID_TbPrs")
                db._lstParameterValue.Add(._ID_TbPrs)

            End If

            ' Only UpSerial changes the statement; any other Selection value leaves RunLetter as
            ' it is. UpSerial keeps only rows whose Col744 belongs to a Tb69_1 row whose decrypted
            ' Col825 equals the largest decrypted Col825 among rows with the same decrypted Col746
            ' that have the requested type in Col799 and status 1 in Col798.
            Select Case ._Selection
                Case ClsTbH580View.Selection.UpSerial
                    If Where Then RunLetter &= " And "
                    Where = True
                    ' Tb69_1 is an alias for a second pass over Tb69. The innermost subquery reads
                    ' the unaliased Tb69 and is tied to Tb69_1 by the Col746 comparison on the
                    ' last line of this block, so the maximum is taken separately for each person.
                    RunLetter &= " Tb69.Col744 IN ( Select "
                    RunLetter &= " Tb69_1.Col744 From "
                    RunLetter &= " Tb69 as Tb69_1  where "
                    ' Max works on nvarchar(max) text, so it is a text maximum rather than a
                    ' numeric one. Values are compared character by character, so "9" ranks above
                    ' "10", and the row picked is the one whose Col825 text sorts last.
                    RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69_1.Col825)) in (Select Max( convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825))"
                    RunLetter &= ") From Tb69 Where "
                    RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col799))=@UpSerial_Type_TbH580 and "
                    ' A separate name is used so that this placeholder can appear in the same
                    ' statement as @Type_TbH580 from the earlier criterion. The value is taken
                    ' from _Type_TbH580 even when that field is at its not-set value, in which
                    ' case UpSerial searches for rows of that default type.
                    db._lstParameterName.Add("@UpSerial_Type_TbH580")
                    db._lstParameterValue.Add(._Type_TbH580)
                    ' The status 1 is written as a literal rather than a parameter. The next line
                    ' closes the Max subquery with one parenthesis and the outer IN with the
                    ' other, so every opening parenthesis from this block is balanced there.
                    RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798)) = " & 1 & " And "
                    RunLetter &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) = convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69_1.Col746)) ) )"

            End Select
        End With

        ' The Where keyword is added only here, so each block above writes bare conditions. If
        ' Where is still False, the statement ends at the join and returns every joined row.
        If Where Then db._StrSql &= " Where " & RunLetter
        ' _ReadData returns a ClsTbH580View. A new ClsTbH580View is passed
        ' in to receive the rows.
        Return db._ReadData(New ClsTbH580View, ClsGlobal._TypeDataBase.None, "", False)
    End Function
#End Region

End Class
