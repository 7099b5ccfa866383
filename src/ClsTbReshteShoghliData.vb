' Describes the "Tb70" table and translates between three vocabularies for its four columns:
' readable names, physical column names and display captions. GetMaxLength, Get_ColumnName and
' _AddColumns each answer a lookup keyed by readable name. _GetStringName converts captions to
' readable names and back. GetSqlCommand builds an insert or select column list in the form chosen
' by a ClsGlobal._Type_Value_Return value. Some forms wrap columns with
' ClsGlobal._GetString_DecryptByPassPhrase.
Imports System.Data
Imports System.Data.SqlClient
Public Class ClsTbReshteShoghliData
    Inherits DataTable

    Public Const _TablesName As String = "Tb70"
    Public Const _ID_TbReshteShoghli As String = "ID_TbReshteShoghli"
    Public Const _Name_TbReshteShoghli As String = "Name_TbReshteShoghli"
    Public Const _Code_TbReshteShoghli As String = "Code_TbReshteShoghli"
    Public Const _Index_TbReshteShoghli As String = "Index_TbReshteShoghli"

    ''' <summary>
    ''' The physical numbers are not in order: Name is Col304, Code is Col305 and Index is Col2123.
    ''' </summary>
    Public Const _Col_ID_TbReshteShoghli As String = "Col302"
    Public Const _Col_Name_TbReshteShoghli As String = "Col304"
    Public Const _Col_Code_TbReshteShoghli As String = "Col305"
    Public Const _Col_Index_TbReshteShoghli As String = "Col2123"

    Sub New()
        BuildTable()
    End Sub

    Public Sub BuildTable()
        Me.TableName = _TablesName

        Me.Columns.Add(_ID_TbReshteShoghli)
        Me.Columns.Add(_Name_TbReshteShoghli)
        Me.Columns.Add(_Code_TbReshteShoghli)
        Me.Columns.Add(_Index_TbReshteShoghli)
    End Sub

    ''' <summary>
    ''' ID and Code allow 18 characters, while Name and Index allow 4000. Any other name falls out
    ''' of the Select with no Return, so the Integer default of 0 comes back.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Select Case _ColumnName
            Case _ID_TbReshteShoghli
                Return 18
            Case _Name_TbReshteShoghli
                Return 4000
            Case _Code_TbReshteShoghli
                Return 18
            Case _Index_TbReshteShoghli
                Return 4000
        End Select
    End Function

    ''' <summary>
    ''' Names that are not recognised give String.Empty rather than Nothing.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbReshteShoghli
                Return _Col_ID_TbReshteShoghli
            Case _Name_TbReshteShoghli
                Return _Col_Name_TbReshteShoghli
            Case _Code_TbReshteShoghli
                Return _Col_Code_TbReshteShoghli
            Case _Index_TbReshteShoghli
                Return _Col_Index_TbReshteShoghli
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Only the three non-ID columns are mapped, so the ID name gets Nothing, the same as an
    ''' unknown name.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _ColumnName As String) As String

        Select Case _ColumnName
            Case _Name_TbReshteShoghli
                Return _Col_Name_TbReshteShoghli
            Case _Code_TbReshteShoghli
                Return _Col_Code_TbReshteShoghli
            Case _Index_TbReshteShoghli
                Return _Col_Index_TbReshteShoghli
        End Select
        Return Nothing
    End Function

    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        ' Calling Trim on Nothing throws, so the input must not be Nothing. After trimming, the
        ' input goes through _FixFarsi and is lowercased. Caption labels go through _FixFarsi, and
        ' readable-name labels are compared in lowercase, so "Code_TbReshteShoghli" in any casing
        ' returns the code caption.
        _Var_Str = ClsGlobal._FixFarsi(_Var_Str.Trim).ToLower
        Select Case _Var_Str
            Case ClsGlobal._FixFarsi("كد")
                Return _Code_TbReshteShoghli
            Case ClsGlobal._FixFarsi("شرح")
                Return _Name_TbReshteShoghli
            Case ClsGlobal._FixFarsi("جستجو")
                Return _Index_TbReshteShoghli
            Case _Code_TbReshteShoghli.ToLower
                Return ClsGlobal._FixFarsi("كد")
            Case _Name_TbReshteShoghli.ToLower
                Return ClsGlobal._FixFarsi("شرح")
            Case _Index_TbReshteShoghli.ToLower
                Return ClsGlobal._FixFarsi("جستجو")
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' A kind with no matching Case returns an empty string.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim Return_Ok As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Both insert forms list the columns Code, Name, Index with no ID. This matches the
            ' columns that _AddColumns maps.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                Return_Ok &= "Col305 , "
                Return_Ok &= "Col304 , "
                Return_Ok &= "" & _Col_Index_TbReshteShoghli & ""
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                ' Each physical column is passed with its readable name as the second argument.
                ' The " , " separator goes only between items, so the list has no trailing comma.
                Return_Ok &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbReshteShoghli, _Code_TbReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                Return_Ok &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Name_TbReshteShoghli, _Name_TbReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                Return_Ok &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbReshteShoghli, _Index_TbReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' The readable names are listed bare and without a table prefix, with ID first.
            Case ClsGlobal._Type_Value_Return._Select_Header
                Return_Ok &= "ID_TbReshteShoghli , "
                Return_Ok &= "Code_TbReshteShoghli , "
                Return_Ok &= "Name_TbReshteShoghli , "
                Return_Ok &= "" & _Index_TbReshteShoghli & ""
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' In this form the ID column goes in unwrapped, and only Code, Name and Index pass
                ' through the decrypt helper.
                Return_Ok &= "Tb70.ID_TbReshteShoghli as ID_TbReshteShoghli , "
                Return_Ok &= ClsGlobal._GetString_DecryptByPassPhrase("Tb70.Code_TbReshteShoghli", _Code_TbReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                Return_Ok &= ClsGlobal._GetString_DecryptByPassPhrase("Tb70.Name_TbReshteShoghli", _Name_TbReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                Return_Ok &= ClsGlobal._GetString_DecryptByPassPhrase("Tb70.Index_TbReshteShoghli", _Index_TbReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' The physical names are not aliased, so the result columns keep the Col names instead
            ' of this table's column names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                Return_Ok &= "Tb70.Col302 , "
                Return_Ok &= "Tb70.Col305 , "
                Return_Ok &= "Tb70.Col304 , "
                Return_Ok &= "Tb70.Col2123"
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                Return_Ok &= "Tb70.Col302 as ID_TbReshteShoghli , "
                Return_Ok &= "Tb70.Col305 as Code_TbReshteShoghli , "
                Return_Ok &= "Tb70.Col304 as Name_TbReshteShoghli , "
                Return_Ok &= "Tb70.Col2123 as Index_TbReshteShoghli"
            ' This form reads the physical columns like _Select_Source_By_Caption, but wraps the
            ' three non-ID columns with the decrypt helper.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                Return_Ok &= "Tb70.Col302 as ID_TbReshteShoghli , "
                Return_Ok &= ClsGlobal._GetString_DecryptByPassPhrase("Tb70.Col305", _Code_TbReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                Return_Ok &= ClsGlobal._GetString_DecryptByPassPhrase("Tb70.Col304", _Name_TbReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                Return_Ok &= ClsGlobal._GetString_DecryptByPassPhrase("Tb70.Col2123", _Index_TbReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
        Return Return_Ok
    End Function

    ''' <summary>
    ''' The fields go beyond the four table columns: a log ID, the modified date and time, the
    ''' modifying user, an update flag and a selection value.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbReshteShoghli As Long = 0
        Public _ID_Log_TbReshteShoghli As Long = 0
        Public _Name_TbReshteShoghli As String = String.Empty
        ''' <summary>
        ''' CStr(-1) makes the default code the string "-1", unlike the empty defaults of the other
        ''' string fields.
        ''' </summary>
        Public _Code_TbReshteShoghli As String = CStr(-1)
        Public _Index_TbReshteShoghli As String = String.Empty
        Public _DtModified_TbReshteShoghli As String = String.Empty
        Public _TimeModified_TbReshteShoghli As String = String.Empty
        Public _ID_UserModified As Long = 0
        Public _Update_ID_Log_TbReshteShoghli As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Selection As ClsGlobal._Selection
    End Class


End Class
