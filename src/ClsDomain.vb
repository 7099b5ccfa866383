''' <summary>
''' Builds an in-memory lookup table with an id column and a title column for one enumeration,
''' chosen by a _Enum value. The constructor names the table, adds the Id_Domain and Name_Domain
''' columns, and attaches a ColumnChanging handler that turns enum members into their numbers. It
''' then calls _Initialize, and only after that can it sort the default view by title. _Initialize
''' picks one branch, walks [Enum].GetValues of the matching type, pairs each member with the title
''' from its GetString_ function and appends a row; several branches leave some members out.
''' _Initialize never clears the table, so a second call adds to the rows already there.
''' </summary>
Public Class ClsDomain : Inherits DataTable

#Region "Coulmn"

    ''' <summary>
    ''' Name of the id column, Public so code outside the class can read ids through the same name.
    ''' The branches fill it with enum members, which the ColumnChanging handler turns into numbers,
    ''' or with plain integers in the _StarField list.
    ''' </summary>
    Public Const _Id_Domain As String = "Id_Domain"

    ''' <summary>
    ''' Name of the title column. The branches fill it from the GetString_ functions, and it is the
    ''' sort key when the constructor is asked to sort by name.
    ''' </summary>
    Public Const _Name_Domain As String = "Name_Domain"

#End Region

    ''' <summary>
    ''' Table name given to every instance, whichever list it holds. Inside the _Enum._TablesName
    ''' branch, a loop variable with the same name hides this constant.
    ''' </summary>
    Public Const _TablesName As String = "Domain"

    ''' <summary>
    ''' _Var_Enum picks the list to load. The constructor passes no second argument to _Initialize,
    ''' so a _Columns_All list built here is always the full _Columns_All set. _Is_Sort_By_Namne
    ''' affects only DefaultView, not the order of Rows.
    ''' </summary>
    Public Sub New(_Var_Enum As _Enum, _
                   Optional ByVal _Is_Sort_By_Namne As Boolean = False)

        ' Every instance gets the same table name, so two of these tables cannot share one DataSet
        ' under the same namespace, because a DataSet rejects duplicate table names.
        Me.TableName = _TablesName

        ' Columns.Add with only a name creates a String column that allows DBNull and has no
        ' uniqueness rule. Ids are therefore stored as text, for example "12", and a repeated id
        ' is accepted. Filters or sorts on this column compare text, so "12" comes before "3".
        Me.Columns.Add(_Id_Domain)

        ' Also a String column, so titles are compared as text when the view is sorted on this
        ' column.
        Me.Columns.Add(_Name_Domain)

        ' An enum member is kept as its number (a String column would keep its name).
        AddHandler ColumnChanging, Sub(s, e) If TypeOf e.ProposedValue Is [Enum] Then e.ProposedValue = Convert.ToInt64(e.ProposedValue)

        ' Runs after the handler is attached, so every id written during loading passes through
        ' the handler.
        _Initialize(_Var_Enum)

        ' Only DefaultView is sorted. Rows keeps the load order, which for enum-based lists is the
        ' [Enum].GetValues order, ascending by value. Binding to the table goes through
        ' DefaultView and sees the sort, but looping over Rows does not.
        If _Is_Sort_By_Namne Then
            Me.DefaultView.Sort = _Name_Domain
        End If

    End Sub

    ''' <summary>
    ''' Appends the rows of one list to this table. _Var_Enum picks the branch, and only the
    ''' _Columns_All branch reads _Var_Enum_Two, to pick a column set. No branch clears Rows first,
    ''' so calling this again after construction adds to the existing rows. A _Var_Enum value with
    ''' no matching Case adds nothing.
    ''' </summary>
    Public Sub _Initialize(_Var_Enum As _Enum, Optional ByVal _Var_Enum_Two As Int32 = 0)

        ' One variable serves every row. Each NewRow returns a new detached row with this table's
        ' columns, and the row joins the table only through Rows.Add; a row that is never added is
        ' simply dropped.
        Dim row As DataRow

        ' Most Cases follow one pattern: take members in [Enum].GetValues order, create a row,
        ' write the member as id and its title as name, then add the row. GetValues sorts by
        ' underlying value, and members that share a value each give their own row.
        Select Case _Var_Enum

            Case _Enum.CodePardakht

                ' The title function is called twice for each member, once for the test below and
                ' once to fill the row, so it must give the same answer both times.
                For Each _Code_Pardakht As CodePardakht In [Enum].GetValues(GetType(CodePardakht))

                    ' The build's _None (0) and its codes 130 to 136, 508 and 13880101 have no
                    ' title: they are not offered.
                    If GetString_CodePardakht(_Code_Pardakht) Is Nothing Then Continue For

                    row = Me.NewRow

                    ' Example: a member with value 5 reaches the handler as an enum, becomes the
                    ' Int64 5, and is stored in the String column as "5".
                    row(_Id_Domain) = _Code_Pardakht

                    row(_Name_Domain) = GetString_CodePardakht(_Code_Pardakht)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Optoins

                ' Only three members become rows here. The Select Case below has no Case Else, so
                ' every other member of _Options is passed over silently.
                For Each _Optoin As _Options In [Enum].GetValues(GetType(_Options))

                    Select Case _Optoin

                        Case _Options.None, _
                             _Options.Yes, _
                             _Options.No

                            row = Me.NewRow

                            row(_Id_Domain) = _Optoin

                            row(_Name_Domain) = GetString_Options(_Optoin)

                            Me.Rows.Add(row)

                    End Select
                Next

            Case _Enum.Parameter

                ' The skip test compares numbers, so any member whose value is at least that of
                ' lstParametr is left out whatever its name. The remaining members are added
                ' without any check on their titles.
                For Each _Var As Parameter In [Enum].GetValues(GetType(Parameter))

                    ' The build's _Type_TbPara (0) and lstParametr to Sal_Tahsili (257 to 260)
                    ' have no title: they are not offered.
                    If _Var = Parameter._Type_TbPara OrElse _Var >= Parameter.lstParametr Then Continue For

                    row = Me.NewRow

                    row(_Id_Domain) = _Var

                    row(_Name_Domain) = GetString_Parameter(_Var)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeBimari_For_Made79

                ' No title check in this branch: every member of _TypeBimari_For_Made79 becomes a
                ' row, whatever GetString_TypeBimari_For_Made79 returns for it.
                For Each _TypeBimari As _TypeBimari_For_Made79 In [Enum].GetValues(GetType(_TypeBimari_For_Made79))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeBimari

                    row(_Name_Domain) = GetString_TypeBimari_For_Made79(_TypeBimari)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Jensiat

                For Each _Jensiat As _Jensiat In [Enum].GetValues(GetType(_Jensiat))

                    row = Me.NewRow

                    row(_Id_Domain) = _Jensiat

                    row(_Name_Domain) = GetString_Jensiat(_Jensiat)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Madrak_View

                ' Every _Madrak_View member is added, in value order, with no filter.
                For Each _Madrak As _Madrak_View In [Enum].GetValues(GetType(_Madrak_View))

                    row = Me.NewRow

                    row(_Id_Domain) = _Madrak

                    row(_Name_Domain) = GetString_Madrak_View(_Madrak)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Maghta

                ' Only the title function decides what is skipped, so giving a member a title in
                ' GetString_Maghta is enough to make it appear in this list.
                For Each _Raghm As _Maghta In [Enum].GetValues(GetType(_Maghta))

                    ' The build's Kardani (12) has no title: it is not offered.
                    If GetString_Maghta(_Raghm) Is Nothing Then Continue For

                    row = Me.NewRow

                    row(_Id_Domain) = _Raghm

                    row(_Name_Domain) = GetString_Maghta(_Raghm)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Post

                For Each _Post As _Post In [Enum].GetValues(GetType(_Post))

                    row = Me.NewRow

                    row(_Id_Domain) = _Post

                    row(_Name_Domain) = GetString_Post(_Post)

                    Me.Rows.Add(row)

                Next

            Case _Enum._RadifHamtarazi

                ' Titles come from GetString_Radif, whose name differs from the enum's, but the id
                ' is still the number of the _RadifHamtarazi member.
                For Each _RadifHamtarz As _RadifHamtarazi In [Enum].GetValues(GetType(_RadifHamtarazi))

                    row = Me.NewRow

                    row(_Id_Domain) = _RadifHamtarz

                    row(_Name_Domain) = GetString_Radif(_RadifHamtarz)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Rasteh

                For Each _Rasteh As _Rasteh In [Enum].GetValues(GetType(_Rasteh))

                    ' The build's intact (0) has no title: it is not offered.
                    If _Rasteh = _Rasteh.intact Then Continue For

                    row = Me.NewRow

                    row(_Id_Domain) = _Rasteh

                    row(_Name_Domain) = GetString_Rasteh(_Rasteh)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Rotbe

                ' Every _Rotbe member is added with no filter. _RotbeHerfei and _RotbeHerfei_Hokm
                ' further down are separate lists with their own enums.
                For Each _Rotbe As _Rotbe In [Enum].GetValues(GetType(_Rotbe))

                    row = Me.NewRow

                    row(_Id_Domain) = _Rotbe

                    row(_Name_Domain) = GetString_Rotbe(_Rotbe)

                    Me.Rows.Add(row)

                Next

            Case _Enum._StateHokm

                For Each _StateHokm As _StateHokm In [Enum].GetValues(GetType(_StateHokm))

                    row = Me.NewRow

                    row(_Id_Domain) = _StateHokm

                    row(_Name_Domain) = GetString_StateHokm(_StateHokm)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Taahol

                For Each _Ta_ahol As _Taahol In [Enum].GetValues(GetType(_Taahol))

                    row = Me.NewRow

                    row(_Id_Domain) = _Ta_ahol

                    row(_Name_Domain) = GetString_Taahol(_Ta_ahol)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Status_Wife

                For Each _Status_Wife As _Status_Wife In [Enum].GetValues(GetType(_Status_Wife))

                    row = Me.NewRow

                    row(_Id_Domain) = _Status_Wife

                    row(_Name_Domain) = GetString_Status_Wife(_Status_Wife)

                    Me.Rows.Add(row)

                Next

            Case _Enum._OccupationState

                For Each _OccupationState As _OccupationState In [Enum].GetValues(GetType(_OccupationState))

                    row = Me.NewRow

                    row(_Id_Domain) = _OccupationState

                    row(_Name_Domain) = GetString_OccupationState(_OccupationState)

                    Me.Rows.Add(row)

                Next

            Case _Enum._RelationShip

                For Each _RelationShip As _RelationShip In [Enum].GetValues(GetType(_RelationShip))

                    row = Me.NewRow

                    row(_Id_Domain) = _RelationShip

                    row(_Name_Domain) = GetString_RelationShip(_RelationShip)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeHokm

                ' Every _TypeHokm member is added. This list is separate from _AllTypeHokm,
                ' _TypeHokm_Bazneshastehi580 and _TypeHokmBazneshastegi, each of which is built
                ' from its own enum and title function.
                For Each _TypeHokm As _TypeHokm In [Enum].GetValues(GetType(_TypeHokm))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeHokm

                    row(_Name_Domain) = GetString_TypeHokm(_TypeHokm)

                    Me.Rows.Add(row)

                Next

            Case _Enum._ReshtehShoghli

                For Each _ReshtehShoghli As _ReshtehShoghli In [Enum].GetValues(GetType(_ReshtehShoghli))

                    row = Me.NewRow

                    row(_Id_Domain) = _ReshtehShoghli

                    ' The title function GetString_Rashteh_Shoghli is spelled differently from the
                    ' enum _ReshtehShoghli; both names are used as they stand.
                    row(_Name_Domain) = GetString_Rashteh_Shoghli(_ReshtehShoghli)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Isargari

                For Each _Isargari As _Isargari In [Enum].GetValues(GetType(_Isargari))

                    row = Me.NewRow

                    row(_Id_Domain) = _Isargari

                    row(_Name_Domain) = GetString_Isargari(_Isargari)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Status_Tashvigh

                For Each _Status_Tashvigh As _Status_Tashvigh In [Enum].GetValues(GetType(_Status_Tashvigh))

                    row = Me.NewRow

                    row(_Id_Domain) = _Status_Tashvigh

                    row(_Name_Domain) = GetString_Status_Tashvigh(_Status_Tashvigh)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Status_Faraiand

                For Each _Status_Faraiand As _Status_Faraiand In [Enum].GetValues(GetType(_Status_Faraiand))

                    row = Me.NewRow

                    row(_Id_Domain) = _Status_Faraiand

                    row(_Name_Domain) = GetString_Status_Faraiand(_Status_Faraiand)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Emza

                For Each _Emza As _Emza In [Enum].GetValues(GetType(_Emza))

                    row = Me.NewRow

                    row(_Id_Domain) = _Emza

                    row(_Name_Domain) = GetString_Emza(_Emza)

                    Me.Rows.Add(row)

                Next

            ' The _Enum member is spelled _Staus_Zarib while the loop reads the enum
            ' _Status_Zarib, so a caller must pass _Enum._Staus_Zarib to reach this branch.
            Case _Enum._Staus_Zarib

                For Each _Status_Zarib As _Status_Zarib In [Enum].GetValues(GetType(_Status_Zarib))

                    row = Me.NewRow

                    row(_Id_Domain) = _Status_Zarib

                    row(_Name_Domain) = GetString_Status_Zarib(_Status_Zarib)

                    Me.Rows.Add(row)

                Next

            ' The three permission lists and _AllPermission all take their titles from
            ' GetString_AllPermission, so one change there changes the titles of every permission
            ' list. The ids still come from each list's own enum.
            Case _Enum._Permission_Tashvighat

                For Each _Permission_Emtiazat As _Permission_Tashvighat In [Enum].GetValues(GetType(_Permission_Tashvighat))

                    row = Me.NewRow

                    row(_Id_Domain) = _Permission_Emtiazat

                    row(_Name_Domain) = GetString_AllPermission(_Permission_Emtiazat)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Permission_Bazneshastegi

                For Each _Permission_Bazneshastegi As _Permission_Bazneshastegi In [Enum].GetValues(GetType(_Permission_Bazneshastegi))

                    row = Me.NewRow

                    row(_Id_Domain) = _Permission_Bazneshastegi

                    row(_Name_Domain) = GetString_AllPermission(_Permission_Bazneshastegi)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Permission_HoghoghoMazaya

                For Each _Permission_HoghoghoMazaya As _Permission_HoghoghoMazaya In [Enum].GetValues(GetType(_Permission_HoghoghoMazaya))

                    row = Me.NewRow

                    row(_Id_Domain) = _Permission_HoghoghoMazaya

                    row(_Name_Domain) = GetString_AllPermission(_Permission_HoghoghoMazaya)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Faraiand

                For Each _Faraiand As _Faraiand In [Enum].GetValues(GetType(_Faraiand))

                    row = Me.NewRow

                    row(_Id_Domain) = _Faraiand

                    row(_Name_Domain) = GetString_Faraiand(_Faraiand)

                    Me.Rows.Add(row)

                Next

            Case _Enum._AllPermission

                ' This list holds every member of _AllPermission, unfiltered, with the same title
                ' function as the three narrower permission lists above.
                For Each _AllPermission As _AllPermission In [Enum].GetValues(GetType(_AllPermission))

                    row = Me.NewRow

                    row(_Id_Domain) = _AllPermission

                    row(_Name_Domain) = GetString_AllPermission(_AllPermission)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Type_User

                For Each _Type_User As _Type_User In [Enum].GetValues(GetType(_Type_User))

                    row = Me.NewRow

                    row(_Id_Domain) = _Type_User

                    ' The title function is GetString_TypeUser, spelled differently from the enum
                    ' _Type_User.
                    row(_Name_Domain) = GetString_TypeUser(_Type_User)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeDataBase

                ' Unlike the other filtered branches, this one writes both cells before deciding.
                ' The title is tested after it has been stored, so a member with no title leaves
                ' behind a detached row that is never added.
                For Each _TypeDataBase As _TypeDataBase In [Enum].GetValues(GetType(_TypeDataBase))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeDataBase

                    row(_Name_Domain) = GetString_TypeDataBase(_TypeDataBase)

                    ' Both tests read back the cell just written, so whichever form a missing
                    ' title takes in the row, the row is not added.
                    If Not IsDBNull(row(_Name_Domain)) And Not IsNothing(row(_Name_Domain)) Then

                        Me.Rows.Add(row)

                    End If

                Next

            Case _Enum._TypeEstekhdam

                For Each _TypeEstekhdam As _TypeEstekhdam In [Enum].GetValues(GetType(_TypeEstekhdam))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeEstekhdam

                    row(_Name_Domain) = GetString_TypeEstekhdam(_TypeEstekhdam)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeGhanonoBazneshtehi

                For Each _TypeGhanonoBazneshtehi As _TypeGhanonoBazneshtehi In [Enum].GetValues(GetType(_TypeGhanonoBazneshtehi))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeGhanonoBazneshtehi

                    row(_Name_Domain) = GetString_TypeGhanonoBazneshtehi(_TypeGhanonoBazneshtehi)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Bank

                ' Banks are listed in the value order of _Bank, not by title. Pass the sort flag
                ' to the constructor to order them by name in the view.
                For Each _Bank As _Bank In [Enum].GetValues(GetType(_Bank))

                    row = Me.NewRow

                    row(_Id_Domain) = _Bank

                    row(_Name_Domain) = GetString_Bank(_Bank)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Nesbat

                For Each _Nesbat As _Nesbat In [Enum].GetValues(GetType(_Nesbat))

                    ' The build's Blank (0) has no title: it is not offered.
                    If GetString_Nesbat(_Nesbat) Is Nothing Then Continue For

                    row = Me.NewRow

                    row(_Id_Domain) = _Nesbat

                    row(_Name_Domain) = GetString_Nesbat(_Nesbat)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Condition

                ' Every _Condition member is added, titled by GetString_Condition, with no check
                ' on the title.
                For Each _Condition As _Condition In [Enum].GetValues(GetType(_Condition))

                    row = Me.NewRow

                    row(_Id_Domain) = _Condition

                    row(_Name_Domain) = GetString_Condition(_Condition)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Alert

                For Each _Alert As _Alert In [Enum].GetValues(GetType(_Alert))

                    row = Me.NewRow

                    row(_Id_Domain) = _Alert

                    row(_Name_Domain) = GetString_Alert(_Alert)

                    Me.Rows.Add(row)

                Next

            Case _Enum._GorohTadris

                ' _GorohTadris and _DorehTadris below are separate lists, each with its own enum
                ' and title function, and neither is filtered.
                For Each _GorohTadris As _GorohTadris In [Enum].GetValues(GetType(_GorohTadris))

                    row = Me.NewRow

                    row(_Id_Domain) = _GorohTadris

                    row(_Name_Domain) = GetString_GorohTadris(_GorohTadris)

                    Me.Rows.Add(row)

                Next

            Case _Enum._DorehTadris

                For Each _DorehTadris As _DorehTadris In [Enum].GetValues(GetType(_DorehTadris))

                    row = Me.NewRow

                    row(_Id_Domain) = _DorehTadris

                    row(_Name_Domain) = GetString_DorehTadris(_DorehTadris)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeEblagh

                For Each _TypeEblagh As _TypeEblagh In [Enum].GetValues(GetType(_TypeEblagh))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeEblagh

                    row(_Name_Domain) = GetString_TypeEblagh(_TypeEblagh)

                    Me.Rows.Add(row)

                Next

            Case _Enum._StatusEblagh

                ' The loop reads the enum _StatusEblagh, which has its own title function and is
                ' separate from _TypeEblagh above.
                For Each _Status_Eblagh As _StatusEblagh In [Enum].GetValues(GetType(_StatusEblagh))

                    row = Me.NewRow

                    row(_Id_Domain) = _Status_Eblagh

                    row(_Name_Domain) = GetString_StatusEblagh(_Status_Eblagh)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeAhdaf

                For Each _TypeAhdaf As _TypeAhdaf In [Enum].GetValues(GetType(_TypeAhdaf))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeAhdaf

                    row(_Name_Domain) = GetString_TypeAhdaf(_TypeAhdaf)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeMasolBedhiOKosor

                For Each _TypeMasolBedhiOKosor As _TypeMasolBedhiOKosor In [Enum].GetValues(GetType(_TypeMasolBedhiOKosor))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeMasolBedhiOKosor

                    row(_Name_Domain) = GetString_TypeMasolBedhiOKosor(_TypeMasolBedhiOKosor)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeBedehiKosor

                For Each _TypeBedehiKosor As _TypeBedehiKosor In [Enum].GetValues(GetType(_TypeBedehiKosor))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeBedehiKosor

                    row(_Name_Domain) = GetString_TypeBedehiKosor(_TypeBedehiKosor)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypePadashPaianKhedmat

                For Each _TypePadashPaianKhedmat As _TypePadashPaianKhedmat In [Enum].GetValues(GetType(_TypePadashPaianKhedmat))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypePadashPaianKhedmat

                    row(_Name_Domain) = GetString_TypePadashPaianKhedmat(_TypePadashPaianKhedmat)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Type_Calc_PadashPaianKhedmat

                ' Kept apart from _TypePadashPaianKhedmat above: a different enum and title
                ' function, so the same number can carry a different title in each list.
                For Each _Type_Calc_PadashPaianKhedmat As _Type_Calc_PadashPaianKhedmat In [Enum].GetValues(GetType(_Type_Calc_PadashPaianKhedmat))

                    row = Me.NewRow

                    row(_Id_Domain) = _Type_Calc_PadashPaianKhedmat

                    row(_Name_Domain) = GetString_Type_Calc_PadashPaianKhedmat(_Type_Calc_PadashPaianKhedmat)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeGovahiBedehiKosor

                For Each _TypeGovahiBedehiKosor As _TypeGovahiBedehiKosor In [Enum].GetValues(GetType(_TypeGovahiBedehiKosor))

                    ' Na_Mo_in (0, no type chosen) has no title: it is not offered.
                    If GetString_TypeGovahiBedehiKosor(_TypeGovahiBedehiKosor) Is Nothing Then Continue For

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeGovahiBedehiKosor

                    row(_Name_Domain) = GetString_TypeGovahiBedehiKosor(_TypeGovahiBedehiKosor)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeGhanon

                For Each _TypeGhanon As _TypeGhanon In [Enum].GetValues(GetType(_TypeGhanon))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeGhanon

                    row(_Name_Domain) = GetString_TypeGhanon(_TypeGhanon)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeSazman

                For Each _TypeSazman As _TypeSazman In [Enum].GetValues(GetType(_TypeSazman))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeSazman

                    row(_Name_Domain) = GetString_TypeSazman(_TypeSazman)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeBazneshastegi

                For Each _TypeBazneshastegi As _TypeBazneshastegi In [Enum].GetValues(GetType(_TypeBazneshastegi))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeBazneshastegi

                    row(_Name_Domain) = GetString_TypeBazneshastegi(_TypeBazneshastegi)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Item_CodePardakht_MashmolKosor

                ' This branch walks _Item_CodePardakht_MashmolKosor but takes its titles from
                ' GetString_CodePardakht, the same function as the CodePardakht branch. It does
                ' not repeat that branch's Nothing check, so a member without a title there is
                ' still added here.
                For Each _TypeBazneshastegi As _Item_CodePardakht_MashmolKosor In [Enum].GetValues(GetType(_Item_CodePardakht_MashmolKosor))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeBazneshastegi

                    row(_Name_Domain) = GetString_CodePardakht(_TypeBazneshastegi)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TablesName

                ' Inside this loop, _TablesName names the loop variable and hides the table-name
                ' constant. The loop never changes Me.TableName.
                For Each _TablesName As _TablesName In [Enum].GetValues(GetType(_TablesName))

                    row = Me.NewRow

                    row(_Id_Domain) = _TablesName

                    row(_Name_Domain) = GetString_TablesName(_TablesName)

                    Me.Rows.Add(row)

                Next


            Case _Enum._TypeConection

                For Each _TypeConection As _TypeConection In [Enum].GetValues(GetType(_TypeConection))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeConection

                    row(_Name_Domain) = GetString_TypeConection(_TypeConection)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Columns_All

                ' _Var_Enum_Two picks the column set: 0 is the full _Columns_All set and 1 to 9
                ' are the narrower sets below. The Case order, with 4 before 3, has no effect, and
                ' any other number adds no rows.
                Select Case _Var_Enum_Two

                    Case 0

                        ' Set 0 is the only one the constructor can load, because the constructor
                        ' passes no second argument. The other sets need a direct call to
                        ' _Initialize.
                        For Each _Coulmn_All As _Columns_All In [Enum].GetValues(GetType(_Columns_All))

                            row = Me.NewRow

                            row(_Id_Domain) = _Coulmn_All

                            row(_Name_Domain) = GetString_Columns_All(_Coulmn_All)

                            Me.Rows.Add(row)

                        Next

                    Case 1

                        ' Each narrower set has its own enum for ids, but all ten sets take their
                        ' titles from GetString_Columns_All, so editing that function changes
                        ' every set at once.
                        For Each _Coulmn_All As _Columns_Prs In [Enum].GetValues(GetType(_Columns_Prs))

                            row = Me.NewRow

                            row(_Id_Domain) = _Coulmn_All

                            row(_Name_Domain) = GetString_Columns_All(_Coulmn_All)

                            Me.Rows.Add(row)

                        Next

                    Case 2

                        For Each _Coulmn_All As _Columns_HokmLastTwoYear In [Enum].GetValues(GetType(_Columns_HokmLastTwoYear))

                            row = Me.NewRow

                            row(_Id_Domain) = _Coulmn_All

                            row(_Name_Domain) = GetString_Columns_All(_Coulmn_All)

                            Me.Rows.Add(row)

                        Next

                    Case 4

                        For Each _Coulmn_All As _Columns_DBedehiKosor In [Enum].GetValues(GetType(_Columns_DBedehiKosor))

                            row = Me.NewRow

                            row(_Id_Domain) = _Coulmn_All

                            row(_Name_Domain) = GetString_Columns_All(_Coulmn_All)

                            Me.Rows.Add(row)

                        Next

                    Case 3

                        For Each _Coulmn_All As _Columns_HBedehiKosor In [Enum].GetValues(GetType(_Columns_HBedehiKosor))

                            row = Me.NewRow

                            row(_Id_Domain) = _Coulmn_All

                            row(_Name_Domain) = GetString_Columns_All(_Coulmn_All)

                            Me.Rows.Add(row)

                        Next

                    Case 5

                        For Each _Coulmn_All As _Columns_TbOne In [Enum].GetValues(GetType(_Columns_TbOne))

                            row = Me.NewRow

                            row(_Id_Domain) = _Coulmn_All

                            row(_Name_Domain) = GetString_Columns_All(_Coulmn_All)

                            Me.Rows.Add(row)

                        Next

                    Case 6

                        For Each _Coulmn_All As _Columns_TbTwo In [Enum].GetValues(GetType(_Columns_TbTwo))

                            row = Me.NewRow

                            row(_Id_Domain) = _Coulmn_All

                            row(_Name_Domain) = GetString_Columns_All(_Coulmn_All)

                            Me.Rows.Add(row)

                        Next

                    Case 7

                        For Each _Coulmn_All As _Columns_TbThree In [Enum].GetValues(GetType(_Columns_TbThree))

                            row = Me.NewRow

                            row(_Id_Domain) = _Coulmn_All

                            row(_Name_Domain) = GetString_Columns_All(_Coulmn_All)

                            Me.Rows.Add(row)

                        Next

                    Case 8

                        For Each _Coulmn_All As _Columns_TbFour In [Enum].GetValues(GetType(_Columns_TbFour))

                            row = Me.NewRow

                            row(_Id_Domain) = _Coulmn_All

                            row(_Name_Domain) = GetString_Columns_All(_Coulmn_All)

                            Me.Rows.Add(row)

                        Next

                    Case 9

                        For Each _Coulmn_All As _Columns_TbVares In [Enum].GetValues(GetType(_Columns_TbVares))

                            row = Me.NewRow

                            row(_Id_Domain) = _Coulmn_All

                            row(_Name_Domain) = GetString_Columns_All(_Coulmn_All)

                            Me.Rows.Add(row)

                        Next

                End Select

            Case _Enum._IF

                ' Titles come from GetString_IFS, while the _TypeIFS branch below uses its own
                ' GetString_TypeIFS.
                For Each _IF As _IF In [Enum].GetValues(GetType(_IF))

                    row = Me.NewRow

                    row(_Id_Domain) = _IF

                    row(_Name_Domain) = GetString_IFS(_IF)

                    Me.Rows.Add(row)

                Next


            Case _Enum._TypeIFS

                For Each _TypeIFS As _TypeIFS In [Enum].GetValues(GetType(_TypeIFS))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeIFS

                    row(_Name_Domain) = GetString_TypeIFS(_TypeIFS)

                    Me.Rows.Add(row)

                Next


            Case _Enum._TypeHokm_Bazneshastehi580

                For Each _TypeHokm As _TypeHokm_Bazneshastehi580 In [Enum].GetValues(GetType(_TypeHokm_Bazneshastehi580))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeHokm

                    row(_Name_Domain) = GetString_TypeHokm_Bazneshastehi580(_TypeHokm)

                    Me.Rows.Add(row)

                Next


            ' A separate list from _TypeHokm_Bazneshastehi580 above, with a different enum and
            ' title function, so ids in the two lists need not match.
            Case _Enum._TypeHokmBazneshastegi

                For Each _TypeHokm As _TypeHokmBazneshastegi In [Enum].GetValues(GetType(_TypeHokmBazneshastegi))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeHokm

                    row(_Name_Domain) = GetString_TypeHokmBazneshastegi(_TypeHokm)

                    Me.Rows.Add(row)

                Next


            Case _Enum._StateBaz

                ' The enum and loop variable are written _stateBAz while the _Enum member is
                ' _StateBaz. VB names ignore case, so both spellings refer to the same enum type.
                For Each _stateBAz As _stateBAz In [Enum].GetValues(GetType(_stateBAz))

                    row = Me.NewRow

                    row(_Id_Domain) = _stateBAz

                    row(_Name_Domain) = GetString_StateBaz(_stateBAz)

                    Me.Rows.Add(row)

                Next

            ' _StarField is the one branch not driven by an enum: the ids are the integers 0 to
            ' 100 inclusive, 101 rows in all.
            Case _Enum._StarField

                For index As Integer = 0 To 100

                    row = Me.NewRow

                    ' An Integer is not an Enum, so the ColumnChanging handler leaves it alone and
                    ' the String column stores it as text; for example, 7 is stored as "7".
                    row(_Id_Domain) = index

                    ' GetString_StarField is called for every index, including 0, and nothing
                    ' checks what it returns.
                    row(_Name_Domain) = GetString_StarField(index)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Seri

                For Each _Seri As _Seri In [Enum].GetValues(GetType(_Seri))

                    row = Me.NewRow

                    row(_Id_Domain) = _Seri

                    ' The title function GetString_Seri_Shenasname is used as it stands for the
                    ' _Seri enum.
                    row(_Name_Domain) = GetString_Seri_Shenasname(_Seri)

                    Me.Rows.Add(row)

                Next

            Case _Enum._AllTypeHokm

                For Each _AllTypeHokm As _AllTypeHokm In [Enum].GetValues(GetType(_AllTypeHokm))

                    row = Me.NewRow

                    row(_Id_Domain) = _AllTypeHokm

                    ' The title is written before the region test, so outside the matching region
                    ' the _Test row is filled in and then discarded.
                    row(_Name_Domain) = GetString_AllTypeHokm(_AllTypeHokm)

                    ' _Test is the only member whose inclusion depends on state outside this
                    ' table. It is added only when ClsGlobal._CurrentMantaghe equals
                    ' _Setad_MadaresGhir, so the same call can give a different list depending on
                    ' the current region.
                    If _AllTypeHokm = ClsGlobal._AllTypeHokm._Test Then

                        If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir Or
                            ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir Then

                            Me.Rows.Add(row)

                        End If

                    Else

                        ' Every other member is added with no region check and no title check.
                        Me.Rows.Add(row)

                    End If

                Next

            Case _Enum._RotbeHerfei

                For Each _RotbeHerfei As _RotbeHerfei In [Enum].GetValues(GetType(_RotbeHerfei))

                    row = Me.NewRow

                    row(_Id_Domain) = _RotbeHerfei

                    row(_Name_Domain) = GetString_RotbeHerfei(_RotbeHerfei)

                    Me.Rows.Add(row)

                Next

            ' A separate list from _RotbeHerfei above, built from the enum _RotbeHerfei_hokm and
            ' GetString_RotbeHerfei_Hokm.
            Case _Enum._RotbeHerfei_Hokm

                For Each _RotbeHerfei_hokm As _RotbeHerfei_hokm In [Enum].GetValues(GetType(_RotbeHerfei_hokm))

                    row = Me.NewRow

                    row(_Id_Domain) = _RotbeHerfei_hokm

                    row(_Name_Domain) = GetString_RotbeHerfei_Hokm(_RotbeHerfei_hokm)

                    Me.Rows.Add(row)

                Next


            Case _Enum._MostanadBazneshastegi

                For Each _MostanadBazneshastegi As _MostanadBazneshastegi In [Enum].GetValues(GetType(_MostanadBazneshastegi))

                    row = Me.NewRow

                    row(_Id_Domain) = _MostanadBazneshastegi

                    row(_Name_Domain) = GetString_MostanadBazneshastegi(_MostanadBazneshastegi)

                    Me.Rows.Add(row)

                Next

            ' _Post_Eblagh has its own enum and title function, separate from the _Post list, so
            ' the two lists share neither ids nor titles.
            Case _Enum._Post_Eblagh

                For Each _Post_Eblagh As _Post_Eblagh In [Enum].GetValues(GetType(_Post_Eblagh))

                    row = Me.NewRow

                    row(_Id_Domain) = _Post_Eblagh

                    row(_Name_Domain) = GetString_Post_Eblagh(_Post_Eblagh)

                    Me.Rows.Add(row)

                Next

            ' Every member of _Manategh is added here whatever the current region, unlike the
            ' _Test row of _AllTypeHokm, except the build's two that have no title.
            Case _Enum._Manategh

                For Each _Manategh As _Manategh In [Enum].GetValues(GetType(_Manategh))

                    ' The build's _Tehran_Shahr_22 (1122) and _Setad_Majles (1023) have no title:
                    ' they are not offered.
                    If _Manategh = _Manategh._Tehran_Shahr_22 OrElse _Manategh = _Manategh._Setad_Majles Then Continue For

                    row = Me.NewRow

                    row(_Id_Domain) = _Manategh

                    row(_Name_Domain) = GetString_Manategh(_Manategh)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Course

                ' Only the title function decides what is left out here. The _All_Course list
                ' below uses its own enum and GetString_All_Course, with the same kind of title
                ' check.
                For Each _Course As _Course In [Enum].GetValues(GetType(_Course))

                    ' The build's DeyhQablMoamaelKharej to Zarib_Pardakht_Be_KarKhaneh (4 to 6)
                    ' have no title: they are not offered.
                    If GetString_Course(_Course) Is Nothing Then Continue For

                    row = Me.NewRow

                    row(_Id_Domain) = _Course

                    row(_Name_Domain) = GetString_Course(_Course)

                    Me.Rows.Add(row)

                Next

            Case _Enum._All_Course

                For Each _All_Course As _All_Course In [Enum].GetValues(GetType(_All_Course))

                    ' The build's _Arshad to _Padegan_Mavaradlar (50 to 73) have no title: they
                    ' are not offered.
                    If GetString_All_Course(_All_Course) Is Nothing Then Continue For

                    row = Me.NewRow

                    row(_Id_Domain) = _All_Course

                    row(_Name_Domain) = GetString_All_Course(_All_Course)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Post_Maghamat

                For Each _Post_Maghamat As _Post_Maghamat In [Enum].GetValues(GetType(_Post_Maghamat))

                    row = Me.NewRow

                    row(_Id_Domain) = _Post_Maghamat

                    row(_Name_Domain) = GetString_Post_Maghamat(_Post_Maghamat)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Selected_Hokm_For_Bedehi

                For Each _Selected_Hokm_For_Bedehi As _Selected_Hokm_For_Bedehi In [Enum].GetValues(GetType(_Selected_Hokm_For_Bedehi))

                    ' Only the four bases this version names are offered; _Selected_None (0) has no title.
                    If GetString_Selected_Hokm_For_Bedehi(_Selected_Hokm_For_Bedehi) Is Nothing Then Continue For

                    row = Me.NewRow

                    row(_Id_Domain) = _Selected_Hokm_For_Bedehi

                    row(_Name_Domain) = GetString_Selected_Hokm_For_Bedehi(_Selected_Hokm_For_Bedehi)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Type_Descrypt

                ' Every _Type_Descrypt member is added in value order, with no check on its title.
                For Each _Type_Descrypt As _Type_Descrypt In [Enum].GetValues(GetType(_Type_Descrypt))

                    row = Me.NewRow

                    row(_Id_Domain) = _Type_Descrypt

                    row(_Name_Domain) = GetString_Type_Descrypt(_Type_Descrypt)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Type_FormFiveOne

                For Each _Type_FormFiveOne As _Type_FormFiveOne In [Enum].GetValues(GetType(_Type_FormFiveOne))

                    ' The build's _Form580_1, _Form580_9 and _Form583 (4 to 6) have no title:
                    ' they are not offered.
                    If GetString_Type_FormFiveOne(_Type_FormFiveOne) Is Nothing Then Continue For

                    row = Me.NewRow

                    row(_Id_Domain) = _Type_FormFiveOne

                    row(_Name_Domain) = GetString_Type_FormFiveOne(_Type_FormFiveOne)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Item_FormFiveOne

                For Each _Item_FormFiveOne As _Item_FormFiveOne In [Enum].GetValues(GetType(_Item_FormFiveOne))

                    row = Me.NewRow

                    row(_Id_Domain) = _Item_FormFiveOne

                    row(_Name_Domain) = GetString_Item_FormFiveOne(_Item_FormFiveOne)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Month_Shamsi

                ' Months are listed in the value order of _Month_Shamsi. With the constructor's
                ' sort flag set, the view would order them alphabetically by title instead of by
                ' month.
                For Each _Month_Shamsi As _Month_Shamsi In [Enum].GetValues(GetType(_Month_Shamsi))

                    row = Me.NewRow

                    row(_Id_Domain) = _Month_Shamsi

                    row(_Name_Domain) = GetString_Month_Shamsi(_Month_Shamsi)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Rank

                For Each _Rank As _Rank In [Enum].GetValues(GetType(_Rank))

                    row = Me.NewRow

                    row(_Id_Domain) = _Rank

                    row(_Name_Domain) = GetString_Rank(_Rank)

                    Me.Rows.Add(row)

                Next


            ' Each _Calrorio list has its own name function, separate from the plain list of the same
            ' number (One to Four). Changing the names of one does not change the other.
            Case _Enum._Type_Savabegh_One_Calrorio

                For Each _Savabegh_One_Calrorio As _Type_Savabegh_One_Calrorio In [Enum].GetValues(GetType(_Type_Savabegh_One_Calrorio))

                    row = Me.NewRow

                    row(_Id_Domain) = _Savabegh_One_Calrorio

                    row(_Name_Domain) = GetString_Type_Savabegh_One_Calrorio(_Savabegh_One_Calrorio)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Type_Savabegh_One

                For Each _Savabegh As _Type_Savabegh_One In [Enum].GetValues(GetType(_Type_Savabegh_One))

                    row = Me.NewRow

                    row(_Id_Domain) = _Savabegh

                    row(_Name_Domain) = GetString_Type_Savabegh_One(_Savabegh)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Type_Savabegh_Two_Calrorio

                For Each _Savabegh As _Type_Savabegh_Two_Calrorio In [Enum].GetValues(GetType(_Type_Savabegh_Two_Calrorio))

                    row = Me.NewRow

                    row(_Id_Domain) = _Savabegh

                    row(_Name_Domain) = GetString_Type_Savabegh_Two_calrorio(_Savabegh)

                    Me.Rows.Add(row)

                Next

            ' The Savabegh lists alternate, a Calrorio list then its plain list, for One to Four.
            ' Each list has its own Case, so their order here does not matter.
            Case _Enum._Type_Savabegh_Two

                For Each _Savabegh As _Type_Savabegh_Two In [Enum].GetValues(GetType(_Type_Savabegh_Two))

                    row = Me.NewRow

                    row(_Id_Domain) = _Savabegh

                    row(_Name_Domain) = GetString_Type_Savabegh_Two(_Savabegh)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Type_Savabegh_Three_Calrorio

                For Each _Savabegh_Three_Calrorio As _Type_Savabegh_Three_Calrorio In [Enum].GetValues(GetType(_Type_Savabegh_Three_Calrorio))

                    row = Me.NewRow

                    row(_Id_Domain) = _Savabegh_Three_Calrorio

                    row(_Name_Domain) = GetString_Type_Savabegh_Three_calrorio(_Savabegh_Three_Calrorio)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Type_Savabegh_Three

                For Each _Savabegh As _Type_Savabegh_Three In [Enum].GetValues(GetType(_Type_Savabegh_Three))

                    row = Me.NewRow

                    row(_Id_Domain) = _Savabegh

                    row(_Name_Domain) = GetString_Type_Savabegh_Three(_Savabegh)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Type_Savabegh_Four_Calrorio

                For Each _Savabegh As _Type_Savabegh_Four_Calrorio In [Enum].GetValues(GetType(_Type_Savabegh_Four_Calrorio))

                    row = Me.NewRow

                    row(_Id_Domain) = _Savabegh

                    row(_Name_Domain) = GetString_Type_Savabegh_Four_Calrorio(_Savabegh)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Type_Savabegh_Four

                For Each _Savabegh As _Type_Savabegh_Four In [Enum].GetValues(GetType(_Type_Savabegh_Four))

                    row = Me.NewRow

                    row(_Id_Domain) = _Savabegh

                    row(_Name_Domain) = GetString_Type_Savabegh_Four(_Savabegh)

                    Me.Rows.Add(row)

                Next

            Case _Enum._Estedad

                ' Every _Estedad member is added unfiltered, titled by GetString_Estedad.
                For Each _Estedad As _Estedad In [Enum].GetValues(GetType(_Estedad))

                    row = Me.NewRow

                    row(_Id_Domain) = _Estedad

                    row(_Name_Domain) = GetString_Estedad(_Estedad)

                    Me.Rows.Add(row)

                Next

            Case _Enum._TypeRound

                For Each _TypeRound As _TypeRound In [Enum].GetValues(GetType(_TypeRound))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeRound

                    row(_Name_Domain) = GetString_TypeRound(_TypeRound)

                    Me.Rows.Add(row)

                Next

            ' The loop variable is named _TypeRound here but holds members of
            ' _Type_Fi_Hokm_Calc_For_Calc_Bedehi. The ids and titles come from that enum and its
            ' own title function, not from the _TypeRound list above.
            Case _Enum._Type_Fi_Hokm_Calc_For_Calc_Bedehi

                For Each _TypeRound As _Type_Fi_Hokm_Calc_For_Calc_Bedehi In [Enum].GetValues(GetType(_Type_Fi_Hokm_Calc_For_Calc_Bedehi))

                    row = Me.NewRow

                    row(_Id_Domain) = _TypeRound

                    row(_Name_Domain) = GetString_Type_Fi_Hokm_Calc_For_Calc_Bedehi(_TypeRound)

                    Me.Rows.Add(row)

                Next

            ' The last Case. No Case Else follows, so nothing marks a _Var_Enum value that reached
            ' no branch; the table simply keeps the rows it had.
            Case _Enum._Type_Sayer_Calrorio

                For Each _Type_Sayer_Calrorio As _Type_Sayer_Calrorio In [Enum].GetValues(GetType(_Type_Sayer_Calrorio))

                    row = Me.NewRow

                    row(_Id_Domain) = _Type_Sayer_Calrorio

                    row(_Name_Domain) = GetString_Type_Sayer_Calrorio(_Type_Sayer_Calrorio)

                    Me.Rows.Add(row)

                Next


        End Select


    End Sub

End Class
