' Writes each region's license settings from grdinfo into the license database, one record per
' setting, tagged with a numeric type code and a region id. The license view is fetched once into
' a DataView, and each pass filters it by region to choose a path. With no matching row, 27
' settings are inserted. With exactly one matching row, 15 settings are updated by their stored
' Id, or inserted where the view row has no Id for them. When several rows match, the filter is
' first narrowed with TypeDataBase and IS_Main. A single ClsParameter.InfoTable object carries
' every write, so each block must set its type, region and value before calling
' ClsParameterAccess.
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves each region's license settings from grdinfo to the license database. A region with no
    ''' row in the license view gets one new record per setting. A region with exactly one matching
    ''' row has a subset of its settings updated, or added where missing.
    ''' </summary>
    Private Sub BtnProccessInDataBase_Click(sender As System.Object, e As System.EventArgs)

        ' One parameter object serves every write. Each block sets the type, and sets the region
        ' and value only when their cells are not empty, before its call.
        Dim _ClsParameter As New ClsParameter.InfoTable
        ' The DataView lets RowFilter select the matching license rows without a new query.
        Dim Dv As New DataView

        ' The license view is loaded once, before the loop. Each pass filters this table in memory
        ' instead of querying again.
        Dv.Table = New ClsParameterAccess()._Search_View_License(_ClsParameter, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._License)

        ' The loop runs RecordCount times. An empty grid writes nothing.
        For _Row As Integer = 0 To grdinfo.RecordCount - 1
            ' The filter is rebuilt at the start of every pass, which replaces any narrower filter
            ' left by the previous pass. An empty Id_TbMantaghe cell becomes -1 so the expression
            ' stays well-formed.
            Dv.RowFilter = "ID_Region=" & IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value), -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)

            ' This region has no row in the license view, so every setting below is inserted as a
            ' new record.
            If Dv.Count = 0 Then

                ' Each block sets a type code that marks which setting the record holds, pairs it
                ' with one grid column, and writes it. The stored region comes from the Region
                ' column, while the lookup above uses Id_TbMantaghe.
                _ClsParameter._Type_TbPara = 37
                ' On the insert path every block reads the Region cell again for the record's
                ' region, so a new region's records share one region id. Example: a Region cell
                ' holding 5 stamps 5 on each of the 27 records written in this branch.
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                ' Type 37 goes with the NameComputer column. The update branch uses the same code
                ' with the same column, so a change to either the code or the column must be made
                ' on both paths to keep them writing the same setting.
                If Not IsDBNull(grdinfo.CurrentRow.Cells("NameComputer").Value) Then
                    ' Only this field calls ToString. The other fields assign the cell object
                    ' directly and rely on implicit conversion to the property's type.
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("NameComputer").Value.ToString
                End If
                ' Every write in both branches sets this flag to _Updated._Yes just before its
                ' call. No block in this method assigns any other value to it, so no write here
                ' goes out with a different flag.
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                ' The result is compared with -1, but the branch is empty. The next setting is
                ' written whatever _Insert returns.
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Type 38 goes with the IP column. This and type 37 are the two settings that open
                ' both the insert path and the update path, in the same order.
                _ClsParameter._Type_TbPara = 38
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("IP").Value) Then
                    ' The IP cell object is assigned as it stands. The conversion to the
                    ' property's type happens on assignment, as for every value column except
                    ' NameComputer.
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("IP").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                ' Each call constructs a new ClsParameterAccess. No instance is kept between
                ' writes, and every insert in this branch receives ClsGlobal._TypeDataBase.License
                ' together with the form's _Path.
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Types 32, 34 and 30 go with NameOne, FamilyOne and PostOne. This group and the
                ' Two, Misarel and Riasat groups after it are written only here, when the region
                ' has no row in the license view.
                _ClsParameter._Type_TbPara = 32
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("NameOne").Value) Then
                    ' The NameOne value goes in through the same shared _Value_TbPara field that
                    ' the previous block used for IP. The type code set above is what tells the
                    ' two records apart.
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("NameOne").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' FamilyOne uses type 34, not 33. The codes in this method follow no numeric
                ' order, so a block's code has to be checked against its column, never inferred
                ' from its neighbours.
                _ClsParameter._Type_TbPara = 34
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyOne").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyOne").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Type 30 goes with PostOne and closes the first name, family and post group. That
                ' group ends up as three records, types 32, 34 and 30, all under the same region.
                _ClsParameter._Type_TbPara = 30
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("PostOne").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("PostOne").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                ' This is the fifth insert for the new region. Two more name, family and post
                ' groups of three follow before the settings that the update path shares.
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Types 33, 35 and 31 go with NameTwo, FamilyTwo and PostTwo, the second name,
                ' family and post group. Like the first group, it is written only for a region
                ' that is new to the view.
                _ClsParameter._Type_TbPara = 33
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("NameTwo").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("NameTwo").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' FamilyTwo takes type 35, which sits between the FamilyOne code 34 and the
                ' NameRiasat code 14 only in block order, not in value.
                _ClsParameter._Type_TbPara = 35
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyTwo").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyTwo").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Type 31 goes with PostTwo. With this block, six of the insert-only settings have
                ' been written for the region.
                _ClsParameter._Type_TbPara = 31
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("PostTwo").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("PostTwo").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Types 8, 9 and 10 go with NameMisarel, FamilyMisarel and PostMisarel, the third
                ' insert-only group. These three codes are consecutive, unlike the groups before
                ' them.
                _ClsParameter._Type_TbPara = 8
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("NameMisarel").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("NameMisarel").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' FamilyMisarel is written as type 9, the middle code of the 8, 9 and 10 run.
                _ClsParameter._Type_TbPara = 9
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyMisarel").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyMisarel").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Type 10 goes with PostMisarel and ends the third group, which brings the
                ' insert-only settings written so far to nine.
                _ClsParameter._Type_TbPara = 10
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("PostMisarel").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("PostMisarel").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Types 14, 15 and 16 go with NameRiasat, FamilyRiasat and PostRiasat, the last
                ' insert-only group. After it come only settings that the update branch also
                ' writes.
                _ClsParameter._Type_TbPara = 14
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("NameRiasat").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("NameRiasat").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' FamilyRiasat is written as type 15, the middle of the 14, 15 and 16 run.
                _ClsParameter._Type_TbPara = 15
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyRiasat").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyRiasat").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Type 16 goes with PostRiasat and completes the twelve name, family and post
                ' settings that the update branch never touches.
                _ClsParameter._Type_TbPara = 16
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("PostRiasat").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("PostRiasat").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' From type 141 on, each setting written here also appears in the update branch
                ' with the same type code and in the same order. This keeps both paths producing
                ' the same set of records for these settings.
                _ClsParameter._Type_TbPara = 141
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("EndDateLicense").Value) Then
                    ' The end date is passed as the grid cell holds it. No date format conversion
                    ' happens here.
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("EndDateLicense").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' VersionSoftware is written as type 39. CaptionVersionSoftware further down is a
                ' separate setting with its own code, 203, so the two columns are never merged
                ' into one record.
                _ClsParameter._Type_TbPara = 39
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("VersionSoftware").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("VersionSoftware").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Types 208 and 202 go with AddressDownloadReportOne and
                ' AddressDownloadSoftwareOne. Types 219 and 220 below go with the matching Two
                ' columns, so the four download address settings sit in two pairs.
                _ClsParameter._Type_TbPara = 208
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadReportOne").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadReportOne").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' AddressDownloadSoftwareOne uses type 202, which is lower than the 208 of the
                ' block before it, so again block order and code order differ.
                _ClsParameter._Type_TbPara = 202
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadSoftwareOne").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadSoftwareOne").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If


                ' Type 219 goes with AddressDownloadReportTwo, the second report address. It is
                ' paired by column name with the 208 of the first report address.
                _ClsParameter._Type_TbPara = 219
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadReportTwo").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadReportTwo").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Type 220 goes with AddressDownloadSoftwareTwo, the second software address,
                ' paired with the 202 of AddressDownloadSoftwareOne.
                _ClsParameter._Type_TbPara = 220
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadSoftwareTwo").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadSoftwareTwo").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Type 221 goes with DirectFromAddressDownload. It stands on its own rather than
                ' in one of the One or Two pairs.
                _ClsParameter._Type_TbPara = 221
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("DirectFromAddressDownload").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("DirectFromAddressDownload").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If


                ' Type 203 goes with CaptionVersionSoftware, kept apart from the type 39
                ' VersionSoftware record written earlier.
                _ClsParameter._Type_TbPara = 203
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("CaptionVersionSoftware").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("CaptionVersionSoftware").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Type 181 goes with MaxValue. Its value is passed as the cell holds it, through
                ' implicit conversion to the property's type.
                _ClsParameter._Type_TbPara = 181
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("MaxValue").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("MaxValue").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' TypeDataBase and IS_Main are saved as settings of their own (types 183 and 184).
                ' They are also the columns used to narrow the lookup when a region has several
                ' rows.
                _ClsParameter._Type_TbPara = 183
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("TypeDataBase").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("TypeDataBase").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Type 184 stores the IS_Main cell. This path is reached on the region-only
                ' filter, so IS_Main plays no part in choosing it and is simply saved as a setting
                ' here.
                _ClsParameter._Type_TbPara = 184
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("IS_Main").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("IS_Main").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Types 185 and 186 go with Date_Max and Date_Max_For_Edition. As with
                ' EndDateLicense, their cell values reach the parameter object without any date
                ' format conversion.
                _ClsParameter._Type_TbPara = 185
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Date_Max").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("Date_Max").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If

                ' Type 186 is the last of the settings written for a new region. After this
                ' insert, control reaches Next and the next pass rebuilds the filter for its
                ' region.
                _ClsParameter._Type_TbPara = 186
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                    _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Date_Max_For_Edition").Value) Then
                    _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("Date_Max_For_Edition").Value
                End If
                _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                ' This insert is the 27th in the branch. Example: with an empty view for region 5,
                ' one pass adds 27 records for region 5, one for each type code from 37 down to
                ' 186 in block order.
                If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                End If
            Else
                ' Several rows share this region, so the filter is narrowed by TypeDataBase and
                ' IS_Main as well. An empty TypeDataBase cell falls back to
                ' ClsGlobal._TypeDataBase.Local and an empty IS_Main cell to -1. Example: cells 5,
                ' 2 and 1 give "ID_Region=5 and TypeDataBase=2 and IS_Main=1".
                If Dv.Count <> 1 Then
                    ' IIf evaluates both branches, so each cell value is read even when it is
                    ' DBNull. That is harmless here because only the chosen result goes into the
                    ' expression.
                    Dv.RowFilter = "ID_Region=" & IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value), -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) & " and " & "TypeDataBase" & "=" & IIf(IsDBNull(grdinfo.CurrentRow.Cells("TypeDataBase").Value), ClsGlobal._TypeDataBase.Local, grdinfo.CurrentRow.Cells("TypeDataBase").Value) & " and " & "IS_Main" & "=" & IIf(IsDBNull(grdinfo.CurrentRow.Cells("IS_Main").Value), -1, grdinfo.CurrentRow.Cells("IS_Main").Value)

                End If
                ' Settings are written only when exactly one view row matches. If the narrowed
                ' filter still leaves zero rows or several, nothing is saved for this grid record.
                If Dv.Count = 1 Then

                    ' Only these settings are refreshed for a region that already exists. The
                    ' name, family and post settings (types 32, 34, 30, 33, 35, 31, 8, 9, 10, 14,
                    ' 15 and 16) are written only on the insert path, when the region has no row
                    ' yet.
                    _ClsParameter._Type_TbPara = 37
                    ' This branch runs when the region had exactly one row on the first filter, or
                    ' when several rows were cut to one by the narrowed filter. Example: two rows
                    ' for a region, differing only in TypeDataBase, reach here once the grid's
                    ' TypeDataBase value selects one of them.
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameComputer").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("NameComputer").Value.ToString
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Each setting has its own ID_ column in the view row. A value there means the
                    ' setting already has a record, and _Update changes that record by its Id.
                    ' DBNull means the region exists but has no record for this setting yet, so
                    ' one is inserted instead.
                    If Not IsDBNull(Dv(0).Item("ID_NameComputer")) Then
                        ' Dv(0) is the only row the filter leaves, since this branch requires
                        ' Dv.Count to be 1. Example: ID_NameComputer holding 42 sets _Id_TbPara to
                        ' 42, and _Update then writes type 37 with the new NameComputer value to
                        ' the record with that Id.
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_NameComputer")
                        ' The result of _Update is not acted on either, so the remaining settings
                        ' are processed regardless.
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        ' With ID_NameComputer empty, the record goes in through _Insert, carrying
                        ' type 37, the region and the NameComputer value, the same fields the
                        ' new-region path sends for this setting.
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' The IP value is assigned as the cell object, with no ToString call, unlike
                    ' the computer name above.
                    _ClsParameter._Type_TbPara = 38
                    ' Every block in this branch reads the Region cell again for the region id, as
                    ' on the insert path, while the lookup itself was filtered on Id_TbMantaghe.
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("IP").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("IP").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' The update or insert choice depends on the view row's ID_IP column. The
                    ' grid's IP cell only supplies the value, so an empty IP cell does not by
                    ' itself send this setting down the insert branch.
                    If Not IsDBNull(Dv(0).Item("ID_IP")) Then
                        ' _Id_TbPara selects which existing record _Update changes for this
                        ' setting.
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_IP")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        ' An empty ID_IP means the region's view row lists no IP record, so the IP
                        ' setting is added as a new record under type 38.
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' Type 141 pairs EndDateLicense with the view's ID_EndDateLicense column,
                    ' which decides between updating the existing record and adding a new one.
                    _ClsParameter._Type_TbPara = 141
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("EndDateLicense").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("EndDateLicense").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: if ID_EndDateLicense holds 17, _Id_TbPara becomes 17 and that
                    ' record is updated. If it is DBNull, the region has rows but no end date
                    ' record, so the else branch inserts one.
                    If Not IsDBNull(Dv(0).Item("ID_EndDateLicense")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_EndDateLicense")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' Type 39 writes VersionSoftware and looks up ID_VersionSoftware, following
                    ' the same update-or-insert pattern as the settings before it.
                    _ClsParameter._Type_TbPara = 39
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("VersionSoftware").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("VersionSoftware").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    If Not IsDBNull(Dv(0).Item("ID_VersionSoftware")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_VersionSoftware")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' The four download address settings, types 208, 202, 219 and 220, each look
                    ' up an ID_ column named after their grid column. For example,
                    ' AddressDownloadReportOne is checked against ID_AddressDownloadReportOne.
                    _ClsParameter._Type_TbPara = 208
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadReportOne").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadReportOne").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' A value in ID_AddressDownloadReportOne means a type 208 record already
                    ' exists for this region, and _Update changes it through the Id placed in
                    ' _Id_TbPara.
                    If Not IsDBNull(Dv(0).Item("ID_AddressDownloadReportOne")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_AddressDownloadReportOne")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' Type 202 goes with AddressDownloadSoftwareOne and checks
                    ' ID_AddressDownloadSoftwareOne to decide between update and insert.
                    _ClsParameter._Type_TbPara = 202
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadSoftwareOne").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadSoftwareOne").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    If Not IsDBNull(Dv(0).Item("ID_AddressDownloadSoftwareOne")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_AddressDownloadSoftwareOne")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' Type 219 goes with AddressDownloadReportTwo and checks
                    ' ID_AddressDownloadReportTwo.
                    _ClsParameter._Type_TbPara = 219
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadReportTwo").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadReportTwo").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    If Not IsDBNull(Dv(0).Item("ID_AddressDownloadReportTwo")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_AddressDownloadReportTwo")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' Type 220 goes with AddressDownloadSoftwareTwo and checks
                    ' ID_AddressDownloadSoftwareTwo, closing the group of four download addresses.
                    _ClsParameter._Type_TbPara = 220
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadSoftwareTwo").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadSoftwareTwo").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    If Not IsDBNull(Dv(0).Item("ID_AddressDownloadSoftwareTwo")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_AddressDownloadSoftwareTwo")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If


                    ' Type 221 writes DirectFromAddressDownload, and its existing record is found
                    ' through ID_DirectFromAddressDownload.
                    _ClsParameter._Type_TbPara = 221
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("DirectFromAddressDownload").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("DirectFromAddressDownload").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    If Not IsDBNull(Dv(0).Item("ID_DirectFromAddressDownload")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_DirectFromAddressDownload")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If


                    ' Type 203 writes CaptionVersionSoftware, and its existing record is found
                    ' through ID_CaptionVersionSoftware, kept apart from the ID_VersionSoftware
                    ' lookup above.
                    _ClsParameter._Type_TbPara = 203
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("CaptionVersionSoftware").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("CaptionVersionSoftware").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    If Not IsDBNull(Dv(0).Item("ID_CaptionVersionSoftware")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_CaptionVersionSoftware")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' Type 181 writes MaxValue, and the view's ID_MaxValue column selects between
                    ' _Update on that Id and _Insert.
                    _ClsParameter._Type_TbPara = 181
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("MaxValue").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("MaxValue").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    If Not IsDBNull(Dv(0).Item("ID_MaxValue")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_MaxValue")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' Type 183 writes the TypeDataBase cell. When the region had several rows and
                    ' this cell was not empty, the same value was part of the narrowed filter, so
                    ' the row in Dv(0) already carries this TypeDataBase.
                    _ClsParameter._Type_TbPara = 183
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("TypeDataBase").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("TypeDataBase").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' ID_TypeDataBase in the view row decides whether the type 183 setting is
                    ' updated by its Id or added as a new record.
                    If Not IsDBNull(Dv(0).Item("ID_TypeDataBase")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("ID_TypeDataBase")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' Type 184 writes the IS_Main cell, which also took part in the narrowed
                    ' filter whenever the region had several rows in the view.
                    _ClsParameter._Type_TbPara = 184
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("IS_Main").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("IS_Main").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    If Not IsDBNull(Dv(0).Item("IS_Main")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("IS_Main")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' Type 185 writes Date_Max, passed as the grid cell holds it.
                    _ClsParameter._Type_TbPara = 185
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Date_Max").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("Date_Max").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    If Not IsDBNull(Dv(0).Item("Date_Max")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("Date_Max")
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If

                    ' Type 186 writes Date_Max_For_Edition, the 15th and last setting in this
                    ' branch. After it, control falls through to Next, where the following pass
                    ' rebuilds the filter for its region.
                    _ClsParameter._Type_TbPara = 186
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        _ClsParameter._Id_TbMantaghe = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Date_Max_For_Edition").Value) Then
                        _ClsParameter._Value_TbPara = grdinfo.CurrentRow.Cells("Date_Max_For_Edition").Value
                    End If
                    _ClsParameter._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    If Not IsDBNull(Dv(0).Item("Date_Max_For_Edition")) Then
                        _ClsParameter._Id_TbPara = Dv(0).Item("Date_Max_For_Edition")
                        ' As with every _Update in this branch, the call goes out with the License
                        ' database type and _Path, and the pass continues to its end whatever the
                        ' result.
                        If New ClsParameterAccess()._Update(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        If New ClsParameterAccess()._Insert(_ClsParameter, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then
                        End If
                    End If
                End If
            End If


        Next
    End Sub

End Class
