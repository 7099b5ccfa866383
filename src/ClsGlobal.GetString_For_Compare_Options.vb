' Builds SQL text that lists numeric codes for the comparison category picked by
' _DataType_Compare, in one of two shapes chosen by _Is_Header. The header shape chains single-row
' "select … union" statements into a row set. The other shape is a bare comma-separated list of
' numbers that fits inside an IN (…) clause. The _Form580, _BedehiKosor and _Calrorio categories
' use fixed numbers written into the code. The CodePardakht-based categories and the
' _PadashPaianKhedmat_SavabeghKhedmat category read their rows from ClsDomain at call time; the
' CodePardakht categories keep only rows that
' _Set_CodePardakhtValidForPadashPaianKhedmatVaZakhireMorkhasi does not map to _None.
Partial Public Class ClsGlobal

    ''' <summary>
    ''' _Is_Header picks the shape: True gives union rows, False gives a comma list. Any
    ''' _DataType_Compare value not named in the Select Case falls through and returns an empty
    ''' string. The result is raw SQL text meant to be concatenated into a larger statement, so the
    ''' column names used here (Type_TbPara, Id_Domain, Name_Domain, TypeCode) are what the
    ''' enclosing query must refer to.
    ''' </summary>
    Public Shared Function _GetString_For_Compare_Options(ByVal _Is_Header As Boolean, ByVal _Var_DataType_Compare As _DataType_Compare) As String
        ' Starts empty and is only ever appended to, so an unmatched case returns "".
        Dim _Str_ As String = String.Empty
        Select Case _Var_DataType_Compare

            ' The header form holds 118 codes, while the list form below holds 111. The list form
            ' lacks only 206, 204, 205 and 177 to 180.
            Case _DataType_Compare._Form580
                If _Is_Header Then
                    ' Each row ends with " union " so the next "select" joins it. For example, the
                    ' first two rows give " select 146 as Type_TbPara union  select 24 as
                    ' Type_TbPara union ".
                    _Str_ += " select " & 146 & " as Type_TbPara union "

                    _Str_ += " select " & 24 & " as Type_TbPara union "

                    _Str_ += " select " & 148 & " as Type_TbPara union "

                    _Str_ += " select " & 163 & " as Type_TbPara union "

                    _Str_ += " select " & 162 & " as Type_TbPara union "

                    _Str_ += " select " & 145 & " as Type_TbPara union "

                    _Str_ += " select " & 126 & " as Type_TbPara union "

                    _Str_ += " select " & 127 & " as Type_TbPara union "

                    _Str_ += " select " & 98 & " as Type_TbPara union "

                    _Str_ += " select " & 25 & " as Type_TbPara union "

                    _Str_ += " select " & 28 & " as Type_TbPara union "

                    _Str_ += " select " & 29 & " as Type_TbPara union "

                    _Str_ += " select " & 172 & " as Type_TbPara union "

                    _Str_ += " select " & 50 & " as Type_TbPara union "

                    _Str_ += " select " & 164 & " as Type_TbPara union "

                    _Str_ += " select " & 83 & " as Type_TbPara union "

                    _Str_ += " select " & 144 & " as Type_TbPara union "

                    _Str_ += " select " & 123 & " as Type_TbPara union "

                    _Str_ += " select " & 143 & " as Type_TbPara union "

                    _Str_ += " select " & 74 & " as Type_TbPara union "

                    _Str_ += " select " & 69 & " as Type_TbPara union "

                    _Str_ += " select " & 62 & " as Type_TbPara union "

                    _Str_ += " select " & 63 & " as Type_TbPara union "

                    _Str_ += " select " & 61 & " as Type_TbPara union "

                    _Str_ += " select " & 176 & " as Type_TbPara union "

                    _Str_ += " select " & 175 & " as Type_TbPara union "

                    _Str_ += " select " & 124 & " as Type_TbPara union "

                    _Str_ += " select " & 106 & " as Type_TbPara union "

                    _Str_ += " select " & 165 & " as Type_TbPara union "

                    _Str_ += " select " & 97 & " as Type_TbPara union "

                    _Str_ += " select " & 95 & " as Type_TbPara union "

                    _Str_ += " select " & 73 & " as Type_TbPara union "

                    _Str_ += " select " & 64 & " as Type_TbPara union "

                    _Str_ += " select " & 91 & " as Type_TbPara union "

                    _Str_ += " select " & 66 & " as Type_TbPara union "

                    _Str_ += " select " & 76 & " as Type_TbPara union "

                    _Str_ += " select " & 65 & " as Type_TbPara union "

                    _Str_ += " select " & 237 & " as Type_TbPara union "

                    _Str_ += " select " & 171 & " as Type_TbPara union "

                    _Str_ += " select " & 112 & " as Type_TbPara union "

                    _Str_ += " select " & 190 & " as Type_TbPara union "

                    _Str_ += " select " & 153 & " as Type_TbPara union "

                    _Str_ += " select " & 151 & " as Type_TbPara union "

                    _Str_ += " select " & 152 & " as Type_TbPara union "

                    _Str_ += " select " & 82 & " as Type_TbPara union "

                    _Str_ += " select " & 150 & " as Type_TbPara union "

                    _Str_ += " select " & 149 & " as Type_TbPara union "

                    _Str_ += " select " & 114 & " as Type_TbPara union "

                    _Str_ += " select " & 116 & " as Type_TbPara union "

                    _Str_ += " select " & 101 & " as Type_TbPara union "

                    _Str_ += " select " & 94 & " as Type_TbPara union "

                    _Str_ += " select " & 71 & " as Type_TbPara union "

                    _Str_ += " select " & 92 & " as Type_TbPara union "

                    _Str_ += " select " & 70 & " as Type_TbPara union "

                    _Str_ += " select " & 68 & " as Type_TbPara union "

                    _Str_ += " select " & 79 & " as Type_TbPara union "

                    _Str_ += " select " & 86 & " as Type_TbPara union "

                    _Str_ += " select " & 87 & " as Type_TbPara union "

                    _Str_ += " select " & 118 & " as Type_TbPara union "

                    _Str_ += " select " & 67 & " as Type_TbPara union "

                    _Str_ += " select " & 81 & " as Type_TbPara union "

                    _Str_ += " select " & 191 & " as Type_TbPara union "

                    _Str_ += " select " & 174 & " as Type_TbPara union "

                    _Str_ += " select " & 155 & " as Type_TbPara union "

                    _Str_ += " select " & 161 & " as Type_TbPara union "

                    _Str_ += " select " & 159 & " as Type_TbPara union "

                    _Str_ += " select " & 158 & " as Type_TbPara union "

                    _Str_ += " select " & 157 & " as Type_TbPara union "

                    _Str_ += " select " & 156 & " as Type_TbPara union "

                    _Str_ += " select " & 160 & " as Type_TbPara union "

                    _Str_ += " select " & 154 & " as Type_TbPara union "

                    _Str_ += " select " & 120 & " as Type_TbPara union "

                    _Str_ += " select " & 119 & " as Type_TbPara union "

                    _Str_ += " select " & 117 & " as Type_TbPara union "

                    _Str_ += " select " & 102 & " as Type_TbPara union "

                    _Str_ += " select " & 84 & " as Type_TbPara union "

                    _Str_ += " select " & 115 & " as Type_TbPara union "

                    _Str_ += " select " & 72 & " as Type_TbPara union "

                    _Str_ += " select " & 199 & " as Type_TbPara union "

                    _Str_ += " select " & 78 & " as Type_TbPara union "

                    _Str_ += " select " & 77 & " as Type_TbPara union "

                    _Str_ += " select " & 125 & " as Type_TbPara union "

                    _Str_ += " select " & 129 & " as Type_TbPara union "

                    _Str_ += " select " & 128 & " as Type_TbPara union "

                    _Str_ += " select " & 122 & " as Type_TbPara union "

                    _Str_ += " select " & 111 & " as Type_TbPara union "

                    _Str_ += " select " & 105 & " as Type_TbPara union "

                    _Str_ += " select " & 104 & " as Type_TbPara union "

                    _Str_ += " select " & 103 & " as Type_TbPara union "

                    _Str_ += " select " & 170 & " as Type_TbPara union "

                    _Str_ += " select " & 142 & " as Type_TbPara union "

                    _Str_ += " select " & 169 & " as Type_TbPara union "

                    _Str_ += " select " & 167 & " as Type_TbPara union "

                    _Str_ += " select " & 168 & " as Type_TbPara union "

                    _Str_ += " select " & 173 & " as Type_TbPara union "

                    _Str_ += " select " & 209 & " as Type_TbPara union "

                    _Str_ += " select " & 121 & " as Type_TbPara union "

                    _Str_ += " select " & 113 & " as Type_TbPara union "

                    _Str_ += " select " & 107 & " as Type_TbPara union "

                    _Str_ += " select " & 100 & " as Type_TbPara union "

                    _Str_ += " select " & 99 & " as Type_TbPara union "

                    _Str_ += " select " & 85 & " as Type_TbPara union "

                    _Str_ += " select " & 80 & " as Type_TbPara union "

                    _Str_ += " select " & 89 & " as Type_TbPara union "

                    _Str_ += " select " & 88 & " as Type_TbPara union "

                    _Str_ += " select " & 189 & " as Type_TbPara union "

                    _Str_ += " select " & 188 & " as Type_TbPara union "

                    _Str_ += " select " & 187 & " as Type_TbPara union "

                    _Str_ += " select " & 194 & " as Type_TbPara union "

                    _Str_ += " select " & 193 & " as Type_TbPara union "

                    _Str_ += " select " & 192 & " as Type_TbPara union "

                    _Str_ += " select " & 206 & " as Type_TbPara union "

                    _Str_ += " select " & 204 & " as Type_TbPara union "

                    _Str_ += " select " & 205 & " as Type_TbPara union "

                    _Str_ += " select " & 177 & " as Type_TbPara union "

                    _Str_ += " select " & 178 & " as Type_TbPara union "

                    _Str_ += " select " & 179 & " as Type_TbPara union "

                    ' This last row has no trailing " union ", so the text ends in a complete
                    ' statement. A code added after it must move the " union " suffix onto this
                    ' line.
                    _Str_ += " select " & 180 & " as Type_TbPara"
                Else
                    ' The list form has no leading comma and produces "146,24,148,...,192". It
                    ' ends at 192, while the header form also carries 206, 204, 205 and 177 to
                    ' 180, which the _BedehiKosor and _Calrorio cases list on their own.
                    _Str_ &= 146

                    ' Every value after the first is prefixed with a comma, which keeps the list
                    ' free of a trailing comma.
                    _Str_ += "," & 24

                    _Str_ += "," & 148

                    _Str_ += "," & 163

                    _Str_ += "," & 162

                    _Str_ += "," & 145

                    _Str_ += "," & 126

                    _Str_ += "," & 127

                    _Str_ += "," & 98

                    _Str_ += "," & 25

                    _Str_ += "," & 28

                    _Str_ += "," & 29

                    _Str_ += "," & 172

                    _Str_ += "," & 50

                    _Str_ += "," & 164

                    _Str_ += "," & 83

                    _Str_ += "," & 144

                    _Str_ += "," & 123

                    _Str_ += "," & 143

                    _Str_ += "," & 74

                    _Str_ += "," & 69

                    _Str_ += "," & 62

                    _Str_ += "," & 63

                    _Str_ += "," & 61

                    _Str_ += "," & 176

                    _Str_ += "," & 175

                    _Str_ += "," & 124

                    _Str_ += "," & 106

                    _Str_ += "," & 165

                    _Str_ += "," & 97

                    _Str_ += "," & 95

                    _Str_ += "," & 73

                    _Str_ += "," & 64

                    _Str_ += "," & 91

                    _Str_ += "," & 66

                    _Str_ += "," & 76

                    _Str_ += "," & 65

                    _Str_ += "," & 237

                    _Str_ += "," & 171

                    _Str_ += "," & 112

                    _Str_ += "," & 190

                    _Str_ += "," & 153

                    _Str_ += "," & 151

                    _Str_ += "," & 152

                    _Str_ += "," & 82

                    _Str_ += "," & 150

                    _Str_ += "," & 149

                    _Str_ += "," & 114

                    _Str_ += "," & 116

                    _Str_ += "," & 101

                    _Str_ += "," & 94

                    _Str_ += "," & 71

                    _Str_ += "," & 92

                    _Str_ += "," & 70

                    _Str_ += "," & 68

                    _Str_ += "," & 79

                    _Str_ += "," & 86

                    _Str_ += "," & 87

                    _Str_ += "," & 118

                    _Str_ += "," & 67

                    _Str_ += "," & 81

                    _Str_ += "," & 191

                    _Str_ += "," & 174

                    _Str_ += "," & 155

                    _Str_ += "," & 161

                    _Str_ += "," & 159

                    _Str_ += "," & 158

                    _Str_ += "," & 157

                    _Str_ += "," & 156

                    _Str_ += "," & 160

                    _Str_ += "," & 154

                    _Str_ += "," & 120

                    _Str_ += "," & 119

                    _Str_ += "," & 117

                    _Str_ += "," & 102

                    _Str_ += "," & 84

                    _Str_ += "," & 115

                    _Str_ += "," & 72

                    _Str_ += "," & 199

                    _Str_ += "," & 78

                    _Str_ += "," & 77

                    _Str_ += "," & 125

                    _Str_ += "," & 129

                    _Str_ += "," & 128

                    _Str_ += "," & 122

                    _Str_ += "," & 111

                    _Str_ += "," & 105

                    _Str_ += "," & 104

                    _Str_ += "," & 103

                    _Str_ += "," & 170

                    _Str_ += "," & 142

                    _Str_ += "," & 169

                    _Str_ += "," & 167

                    _Str_ += "," & 168

                    _Str_ += "," & 173

                    _Str_ += "," & 209

                    _Str_ += "," & 121

                    _Str_ += "," & 113

                    _Str_ += "," & 107

                    _Str_ += "," & 100

                    _Str_ += "," & 99

                    _Str_ += "," & 85

                    _Str_ += "," & 80

                    _Str_ += "," & 89

                    _Str_ += "," & 88

                    _Str_ += "," & 189

                    _Str_ += "," & 188

                    _Str_ += "," & 187

                    _Str_ += "," & 194

                    _Str_ += "," & 193

                    _Str_ += "," & 192
                End If


            ' This case gives four codes: 206, 204, 205 and 96. The first three also appear in the
            ' _Form580 header rows, but 96 appears in neither _Form580 shape.
            Case _DataType_Compare._BedehiKosor

                If _Is_Header Then
                    ' The header shape is the same as in _Form580: each row ends in " union "
                    ' except the final one.
                    _Str_ += " select " & 206 & " as Type_TbPara union "

                    _Str_ += " select " & 204 & " as Type_TbPara union "

                    _Str_ += " select " & 205 & " as Type_TbPara union "

                    _Str_ += " select " & 96 & " as Type_TbPara"
                Else
                    ' Unlike the _Form580 list, every value here, including the first, carries a
                    ' leading comma. The result is ",206,204,205,96". It can follow a non-empty
                    ' list directly, as in "…,193,192" & ",206,204,205,96", but on its own it
                    ' begins with a comma.
                    _Str_ += "," & 206

                    _Str_ += "," & 204

                    _Str_ += "," & 205

                    _Str_ += "," & 96

                End If


            ' This case gives the four codes 177 to 180. The header shape matches the _Form580
            ' header's last four rows.
            Case _DataType_Compare._Calrorio

                If _Is_Header Then
                    _Str_ += " select " & 177 & " as Type_TbPara union "

                    _Str_ += " select " & 178 & " as Type_TbPara union "

                    _Str_ += " select " & 179 & " as Type_TbPara union "

                    _Str_ += " select " & 180 & " as Type_TbPara"
                Else
                    ' This list also begins with a comma, giving ",177,178,179,180", the same
                    ' shape as the _BedehiKosor list.
                    _Str_ += "," & 177

                    _Str_ += "," & 178

                    _Str_ += "," & 179

                    _Str_ += "," & 180
                End If


            ' These three values share one body. The only difference between them is the constant
            ' emitted as the TypeCode column, and that constant is used only in the header shape.
            Case _DataType_Compare._BedehiKosor_CodePardakht, _DataType_Compare._PadashPaianKhedmat_CodePardakht, _DataType_Compare._HazineSafar_CodePardakht

                ' Exactly one of the three branches below always assigns this value, because the
                ' Case admits only those three enum values.
                Dim _Str_Typecode As String = String.Empty

                If _Var_DataType_Compare = _DataType_Compare._BedehiKosor_CodePardakht Then

                    ' The number is concatenated as text, so the column fragment reads "218 as
                    ' TypeCode " with a trailing space that separates it from the " union " that
                    ' follows.
                    _Str_Typecode = 218 & " as TypeCode "

                ElseIf _Var_DataType_Compare = _DataType_Compare._HazineSafar_CodePardakht Then

                    _Str_Typecode = 217 & " as TypeCode "

                ElseIf _Var_DataType_Compare = _DataType_Compare._PadashPaianKhedmat_CodePardakht Then

                    _Str_Typecode = 211 & " as TypeCode "

                End If

                ' For each kept domain row, the header shape emits one select with three columns.
                ' For example, a row with Id 5 and Name "A'B" gives "Select 5 as Id_Domain,N'A''B'
                ' as Name_Domain,218 as TypeCode  union ".
                If _Is_Header = True Then

                    ' A new ClsDomain is built for the CodePardakht domain on each call. The list
                    ' branch below builds its own as well, so each call reads the domain rows
                    ' once.
                    For Each R As DataRow In New ClsDomain(_Enum.CodePardakht, False).Rows
                        ' A null Id_Domain is passed as 0. The row is kept only when the returned
                        ' process type is not _None, so the filter decides which payment codes
                        ' appear. The same filter is repeated in the list branch, which keeps both
                        ' shapes in step.
                        Dim TypeProccess As _Type_Proccess_CodePardakht = _Set_CodePardakhtValidForPadashPaianKhedmatVaZakhireMorkhasi(IIf(IsDBNull(R("Id_Domain")), 0, R("Id_Domain")), False)

                        If TypeProccess <> _Type_Proccess_CodePardakht._None Then

                            ' Id_Domain is written into the SQL as-is through string conversion,
                            ' without quoting, so it is expected to be numeric.
                            _Str_ += "Select " & R("Id_Domain") & " as " + "Id_Domain"

                            ' Single quotes in the name are doubled, so that a quote inside
                            ' Name_Domain does not end the N'…' Unicode string literal early.
                            _Str_ += ",N'" + R("Name_Domain").ToString().Replace("'", "''") + "' as " + "Name_Domain"

                            ' The TypeCode fragment picked above goes last, so every row of the
                            ' union has the same three columns in the same order, which UNION
                            ' requires.
                            _Str_ += "," + _Str_Typecode

                            _Str_ += " union "

                        End If
                    Next

                    ' Strips the final " union " (7 characters) left by the loop. If no row passes
                    ' the filter, _Str_ is empty, Length - 7 is negative, and String.Remove throws
                    ' ArgumentOutOfRangeException. At least one kept row is therefore required.
                    _Str_ = _Str_.Remove(_Str_.Length - " union ".Length, " union ".Length)
                Else

                    ' The list shape appends "id," for each kept row. Unlike the fixed
                    ' _BedehiKosor and _Calrorio lists, the comma comes after each value here, not
                    ' before it.
                    For Each R As DataRow In New ClsDomain(_Enum.CodePardakht, False).Rows

                        ' The filter here is identical to the header branch, so both shapes list
                        ' the same ids.
                        Dim TypeProccess As _Type_Proccess_CodePardakht = _Set_CodePardakhtValidForPadashPaianKhedmatVaZakhireMorkhasi(IIf(IsDBNull(R("Id_Domain")), 0, R("Id_Domain")), False)

                        If TypeProccess <> _Type_Proccess_CodePardakht._None Then
                            _Str_ += R("Id_Domain") & ","
                        End If

                    Next
                    ' Drops the trailing comma, turning "3,7," into "3,7". As with the header
                    ' branch, an empty result before this call makes Remove throw, so at least one
                    ' row must pass the filter.
                    _Str_ = _Str_.Remove(_Str_.Length - ",".Length, ",".Length)
                End If
            ' Here every row of the _Type_Savabegh_One domain is used, with no filtering, and
            ' TypeCode is always 210.
            Case _DataType_Compare._PadashPaianKhedmat_SavabeghKhedmat

                ' The constant is fixed for this case, so it is built once before the loop instead
                ' of being chosen per enum value.
                Dim _Str_Typecode As String = 210 & " as TypeCode "

                If _Is_Header = True Then

                    ' Each row of the domain becomes one select with the same three columns and
                    ' quoting rules as the CodePardakht header rows.
                    For Each R As DataRow In New ClsDomain(_Enum._Type_Savabegh_One, False).Rows

                        _Str_ += "Select " & R("Id_Domain") & " as " + "Id_Domain"

                        _Str_ += ",N'" + R("Name_Domain").ToString().Replace("'", "''") + "' as " + "Name_Domain"

                        _Str_ += "," + _Str_Typecode

                        _Str_ += " union "

                    Next

                    ' Removes the last " union ". The domain must return at least one row, or
                    ' Remove receives a negative start index and throws.
                    _Str_ = _Str_.Remove(_Str_.Length - " union ".Length, " union ".Length)
                Else

                    ' The comma-after-each-value pattern here is the same one used in the
                    ' CodePardakht list branch.
                    For Each R As DataRow In New ClsDomain(_Enum._Type_Savabegh_One, False).Rows

                        _Str_ += R("Id_Domain") & ","

                    Next

                    ' Trims the trailing comma. If the domain has no rows, this throws just as the
                    ' header branch does.
                    _Str_ = _Str_.Remove(_Str_.Length - ",".Length, ",".Length)
                End If

        End Select
        ' For the two fixed _Form580 shapes, the result never starts or ends with a separator. The
        ' _BedehiKosor and _Calrorio lists start with a comma, and the domain-based shapes have
        ' their final separator removed.
        Return _Str_
    End Function

End Class
