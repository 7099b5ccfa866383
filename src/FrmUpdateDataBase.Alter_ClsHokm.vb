' Holds one shared routine that brings table Tb21 into the layout implied by the columns of a
' ClsHokm instance and then tidies its rows. A single ClsDataBase object carries every statement:
' each step first assigns its _StrSql and then calls _ExecuteDatabase or _ReadData, so the text
' must be set before each call and is replaced by the next step. Control splits on the resolved
' database type into an encrypted path, where stored values are varbinary ciphertext written and
' read through EncryptByPassPhrase and DecryptByPassPhrase with ClsDataBase._Keys, and a typed
' path that runs the same kinds of steps on plain values. Within each path one Boolean flag passes
' from step to step, gates many of them and becomes the return value.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' If a select on Tb21 fails, the table is created. Otherwise its columns are brought into line
    ''' with the columns of c, and then duplicate and invalid rows are removed and empty values
    ''' filled. Network and Local_SqlExperss use varbinary columns holding
    ''' EncryptByPassPhrase output; other types use typed columns. None means
    ''' ClsGlobal._Current_DataBase for every statement, and _strPath is passed to each call.
    ''' </summary>
    Public Shared Function _Alter_ClsHokm(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                      , Optional ByVal _strPath As String = "") As Boolean
        ' c is used only as a column list: both loops read c.Columns(i).ColumnName and hand each
        ' name to ClsHokm._AddColumns, whose result is the text placed as the Tb21 column name in
        ' the generated select and alter statements.
        Dim c As New ClsHokm
        ' One ClsDataBase instance serves every statement in the routine; _StrSql is overwritten
        ' before each execute or read, so a step's SQL text lives only until the next assignment,
        ' and any text that must survive another statement has to be copied out first, as the
        ' Score case does.
        Dim _ClsDataBase As New ClsDataBase
        ' Selecting from Tb21 works as an existence test: the Boolean that _ExecuteDatabase
        ' returns is read as "the table is there", sending control to the migration paths when
        ' True and to table creation when False.
        _ClsDataBase._StrSql = "Select * From Tb21"
        ' At this point _Var_Type_DataBase may still be None, so the IIf hands
        ' ClsGlobal._Current_DataBase to the call instead; _strPath is passed through unchanged
        ' here and to every later execute, read and _Modify_Table call.
        Dim blMethod As Boolean = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
        ' A None argument is resolved to ClsGlobal._Current_DataBase first, so the branch below
        ' follows the database actually in use.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' The encrypted layout is used for Network and Local_SqlExperss only; every other resolved
        ' type, including Local, Transfer, Send and Receive, takes the typed path in the Else part
        ' further down.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
        Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' A failed probe means Tb21 is created fresh in the encrypted layout, and none of the
            ' cleanup or migration steps run in that call.
            If Not blMethod Then
                _ClsDataBase._StrSql = " create Table Tb21 ( "
                ' For the two types that reach this branch Col131 becomes a numeric(18,0) identity
                ' primary key; it is the one column of the encrypted layout that keeps a plain
                ' numeric type.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col131 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _ClsDataBase._StrSql &= "Col131 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql &= "Col846 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _ClsDataBase._StrSql &= "Col846 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql &= "Col131 bigint,"
                End Select
                ' Every data column, Col846 included, is a nullable varbinary(max), so each can
                ' hold EncryptByPassPhrase output whatever the length of the plain text; the list
                ' ends with Col923 and the closing parenthesis of the create statement.
                _ClsDataBase._StrSql &= "Col846 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col132 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col833 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col123 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col112 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col111 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col125 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col124 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col121 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col122 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col118 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col130 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2496 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col113 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col116 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2127 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col115 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2135 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col133 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col127 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col128 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col119 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col117 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col134 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col114 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col126 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col885 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col886 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col120 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col930 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col932 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col929 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col931 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col723 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col801 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col802 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col813 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col830 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col849 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col871 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col872 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col875 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col873 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col874 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col924 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col927 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col925 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col926 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col928 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col876 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col879 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col877 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col878 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col895 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col900 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col972 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col973 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col974 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col894 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col893 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col129 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col933 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col902 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col903 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2136 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col904 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col905 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col906 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col907 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col908 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col909 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col910 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col911 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col912 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col913 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col914 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col915 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col916 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col917 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col918 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col919 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col920 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col975 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col976 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col977 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col921 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col922 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col968 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col969 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1180 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1181 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1182 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1183 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1184 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1185 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col938 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col939 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col970 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col971 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1048 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1049 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1050 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1051 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1055 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1173 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2002 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2003 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1174 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1175 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1176 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1177 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1178 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2140 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2141 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col100 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col99 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col423 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col424 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col96 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col94 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col385 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col386 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col418 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col419 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col388 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col384 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col95 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col399 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col400 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col97 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2004 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col98 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col401 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col415 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col417 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col387 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col420 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col422 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col416 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col421 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2121 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2148 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2149 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2150 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2151 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2215 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2216 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2217 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2218 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2225 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2226 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2227 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2228 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2152 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2153 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2161 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2162 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2163 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2164 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2166 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2167 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2168 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2169 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2170 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2171 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2179 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2172 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col923 varbinary(max))"
                ' Once the None argument has been replaced above, this IIf and every later one of
                ' the same form yield _Var_Type_DataBase itself. The create's result becomes
                ' blMethod, which is what the function returns, since nothing else in this branch
                ' runs afterwards.
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
            Else
                ' The catalogue query names the database as "misarele" followed by
                ' ClsGlobal._CurrentMantaghe.
                _ClsDataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from" & _
                                        "[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                ' Col131 is left out of the catalogue list because it stays numeric as the
                ' identity key in both layouts and would otherwise always count as a non-varbinary
                ' column in the filter below, sending every existing table into migration.
                _ClsDataBase._StrSql &= " where TABLE_NAME ='Tb21'"
                _ClsDataBase._StrSql &= " and COLUMN_NAME <>'Col131'"
                ' _ReadData fills _dtCheckDataType with one row per remaining Tb21 column, each
                ' carrying its COLUMN_NAME and its DATA_TYPE as the catalogue reports them.
                Dim _dtCheckDataType As New DataTable("Tb21")
                _ClsDataBase._ReadData(_dtCheckDataType, _Var_Type_DataBase, _strPath)
                Dim _dv As New DataView
                _dv.Table = _dtCheckDataType
                ' The view keeps only columns whose type is not varbinary, that is, columns still
                ' in the typed layout.
                _dv.RowFilter = "DATA_TYPE<>'varbinary'"
                ' _dv.Count counts only rows passing the filter. Example: if every listed column
                ' reports varbinary the count is 0 and the cleanup path in the Else part runs; if
                ' even one, say Col813, still reports numeric, the count is 1 and the table is
                ' taken through the migration below.
                If _dv.Count <> 0 Then
                    ' Temp_Tb21 is built with typed columns close to those of the typed create
                    ' further down, with Col131 as a plain numeric(18,0) that carries no identity
                    ' and no primary key.
                    _ClsDataBase._StrSql = " create Table Temp_Tb21 ( "
                    _ClsDataBase._StrSql &= "Col131 numeric(18,0) ,"
                    _ClsDataBase._StrSql &= "Col846 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col132 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col833 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col123 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col112 nvarchar(10) null,"
                    _ClsDataBase._StrSql &= "Col111 nvarchar(10) null,"
                    _ClsDataBase._StrSql &= "Col125 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col124 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col121 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col122 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col118 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col130 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2496 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col113 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col116 nvarchar(4000) null,"
                    _ClsDataBase._StrSql &= "Col2127 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col115 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2135 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col133 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col127 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col128 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col119 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col117 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col134 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col114 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col126 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col885 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col886 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col120 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col930 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col932 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col929 numeric(4,0) null,"
                    _ClsDataBase._StrSql &= "Col931 numeric(4,0) null,"
                    _ClsDataBase._StrSql &= "Col723 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col801 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col802 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col813 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col830 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col849 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col871 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col872 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col875 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col873 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col874 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col924 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col927 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col925 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col926 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col928 numeric(1,0) null,"
                    _ClsDataBase._StrSql &= "Col876 numeric(2,0) null,"
                    _ClsDataBase._StrSql &= "Col879 numeric(5,0) null,"
                    _ClsDataBase._StrSql &= "Col877 numeric(2,0) null,"
                    _ClsDataBase._StrSql &= "Col878 numeric(5,0) null,"
                    _ClsDataBase._StrSql &= "Col895 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col900 numeric(18,11) null,"
                    _ClsDataBase._StrSql &= "Col972 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col973 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col974 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col894 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col893 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col129 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col933 numeric(18,5) null,"
                    _ClsDataBase._StrSql &= "Col902 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col903 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2136 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col904 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col905 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col906 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col907 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col908 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col909 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col910 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col911 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col912 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col913 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col914 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col915 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col916 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col917 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col918 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col919 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col920 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col975 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col976 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col977 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col921 numeric(9,4) null,"
                    _ClsDataBase._StrSql &= "Col922 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col968 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col969 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1180 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1181 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1182 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1183 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1184 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1185 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col938 nvarchar(4000) null,"
                    _ClsDataBase._StrSql &= "Col939 nvarchar(4000) null,"
                    _ClsDataBase._StrSql &= "Col970 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col971 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1048 numeric(2,0) null,"
                    _ClsDataBase._StrSql &= "Col1049 numeric(2,0) null,"
                    _ClsDataBase._StrSql &= "Col2002 numeric(18,11) null,"
                    _ClsDataBase._StrSql &= "Col2003 numeric(18,11) null,"
                    _ClsDataBase._StrSql &= "Col1050 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1051 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1055 numeric(18,5) null,"
                    _ClsDataBase._StrSql &= "Col1173 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1174 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1175 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1176 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1177 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col1178 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col2140 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col2141 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col100 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col99 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col423 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col424 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col96 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col94 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col385 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col386 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col418 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col419 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col388 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col384 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col95 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col399 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col400 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col97 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col2004 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col98 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col401 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col415 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col417 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col387 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col420 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col422 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col416 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col421 numeric(18,11) Null,"
                    _ClsDataBase._StrSql &= "Col2121 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2148 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2149 numeric(18,11) null,"
                    _ClsDataBase._StrSql &= "Col2150 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2151 numeric(18,11) null,"
                    _ClsDataBase._StrSql &= "Col2215 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2216 numeric(18,11) null,"
                    _ClsDataBase._StrSql &= "Col2217 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2218 numeric(18,11) null,"
                    _ClsDataBase._StrSql &= "Col2225 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2226 numeric(18,11) null,"
                    _ClsDataBase._StrSql &= "Col2227 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2228 numeric(18,11) null,"
                    _ClsDataBase._StrSql &= "Col2152 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2153 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2161 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2162 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2163 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2164 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2166 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2167 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2168 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2169 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2170 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2171 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2179 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2172 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col923 numeric(18,0) null   ) "
                    ' AndAlso evaluates _Modify_Table only when the create of Temp_Tb21 succeeds,
                    ' so a failed create returns False without _Modify_Table being called.
                    ' _dv.Table is the DataView's source table, meaning the full column list read
                    ' from the catalogue, not just the filtered rows. Returning here skips the
                    ' column loop and every cleanup and fill step of the Else part for this call.
                    Return _ClsDataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath) AndAlso _Modify_Table("Tb21", "Col131", _dv.Table, Nothing, _Var_Type_DataBase, _strPath)
                Else
                    ' Deletes rows whose decrypted Col813 text isn't numeric. DecryptByPassPhrase
                    ' yields NULL when the bytes can't be decrypted with ClsDataBase._Keys, and
                    ' isnumeric of NULL is 0, so such rows go as well. The result seeds blMethod,
                    ' so a failure here skips the whole column loop.
                    _ClsDataBase._StrSql = "Delete from Tb21"
                    _ClsDataBase._StrSql &= " where isnumeric(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col813)))=0"
                    ' This clause keeps rows whose Col813 is itself NULL out of the delete; those
                    ' rows are removed later, only after the column loop has succeeded.
                    _ClsDataBase._StrSql &= " and Col813 is not NULL "
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                       ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    ' i indexes c.Columns from 0; each pass probes one column, builds an alter or
                    ' add for it, and may run that statement.
                    Dim i As Integer
                    i = 0
                    ' The loop walks c.Columns in order and stops after the first column whose
                    ' step leaves blMethod False; both operands of And are evaluated each time.
                    While i < c.Columns.Count And blMethod
                        ' A successful select of the single column marks it as present and chooses
                        ' alter Column below; a failure chooses the add form.
                        _ClsDataBase._StrSql = "Select " & ClsHokm._AddColumns(c.Columns(i).ColumnName) & " From Tb21"

                        blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                        ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)

                        ' Both forms put the type text after the column name, and the Select Case
                        ' below appends it. Example: when the probe succeeded for a column whose
                        ' name from _AddColumns is X, the text so far is " Alter Table Tb21 alter
                        ' Column X"; when it failed, it is " Alter Table Tb21 Add X", since in
                        ' this branch the type is Network or Local_SqlExperss.
                        _ClsDataBase._StrSql = " Alter Table Tb21" & _
                                                IIf(blMethod, " alter Column ", _
                                                    IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                                        _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                                                ClsHokm._AddColumns(c.Columns(i).ColumnName)
                        ' Only a few names get special type text here; every other column of c
                        ' falls to Case Else and is made varbinary(max) null, matching the
                        ' encrypted layout of the create above.
                        Select Case c.Columns(i).ColumnName
                            Case "Id_TbHokm"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        ' For the types of this branch Id_TbHokm gets a
                                        ' numeric(18,0) identity primary key; by the execute rule
                                        ' further down this text runs only when the probe found
                                        ' the column missing, so an existing key column is never
                                        ' altered.
                                        _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        _ClsDataBase._StrSql &= " bigint "
                                    Case ClsGlobal._TypeDataBase.Key, ClsGlobal._TypeDataBase.Setup, ClsGlobal._TypeDataBase.Network_Read, _
                                     ClsGlobal._TypeDataBase.Receive, ClsGlobal._TypeDataBase.Network_Demo, ClsGlobal._TypeDataBase.FromTemp
                                End Select

                            Case "ID_TbHokm_Transfer"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.Network
                                        ' In the encrypted layout ID_TbHokm_Transfer is an
                                        ' ordinary nullable varbinary column, unlike the identity
                                        ' key that Send gives it in the typed branch.
                                        _ClsDataBase._StrSql &= " varbinary(max) null"
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        _ClsDataBase._StrSql &= " numeric(18,0) null "
                                    Case ClsGlobal._TypeDataBase.Send
                                        _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Key, ClsGlobal._TypeDataBase.Setup, ClsGlobal._TypeDataBase.Network_Read, _
                                    ClsGlobal._TypeDataBase.Receive, ClsGlobal._TypeDataBase.Network_Demo, ClsGlobal._TypeDataBase.FromTemp
                                End Select

                            ' These two labels append no type. The check after the Select Case
                            ' compares lowercased names and never executes the statement for them,
                            ' so whatever text was built is discarded and the loop moves on.
                            Case "TafavotTatbigh_J_1_B_Alef_T_12".ToLower
                            Case "TafavotTatbigh_J_1_B_Alef_T_12_Hokm".ToLower

                            Case Else
                                ' Appending varbinary(max) null to an alter Column statement also
                                ' converts an existing typed column, so this branch turns any
                                ' remaining typed column of c into the encrypted storage type.
                                _ClsDataBase._StrSql &= " varbinary(max) null "
                        End Select
                        ' Forcing blMethod True here means the probe result for these two names
                        ' can neither stop the loop nor raise the message box.
                        If c.Columns(i).ColumnName.ToLower = "TafavotTatbigh_J_1_B_Alef_T_12".ToLower Or _
                        c.Columns(i).ColumnName.ToLower = "TafavotTatbigh_J_1_B_Alef_T_12_Hokm".ToLower Then
                            blMethod = True
                        Else
                            ' Within this branch the type is never Receive, so the parenthesised
                            ' part is always true and the condition reduces to "not Id_TbHokm":
                            ' every other column has its alter or add run, and that statement's
                            ' result replaces the probe's result in blMethod.
                            If c.Columns(i).ColumnName.ToLower <> "Id_TbHokm".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive _
                            Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And c.Columns(i).ColumnName.ToLower <> "ID_TbHokm_Transfer".ToLower)) Then
                                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                            ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                            ElseIf blMethod = False And c.Columns(i).ColumnName.ToLower = "Id_TbHokm".ToLower Then
                                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                            ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                            End If
                        End If
                        ' A failure shows the fixed message box text for this column; because the
                        ' While condition tests blMethod, no further column is processed after it,
                        ' and the cleanup blocks below, all gated on blMethod, are skipped too.
                        If blMethod = False Then
                            MsgBox("خطا در به روزرسانی احکام ")
                        End If
                        i += 1
                    End While
                    ' Runs only when every column step succeeded. Deletes rows whose Col813
                    ' ciphertext is NULL, the rows that the earlier non-numeric delete excluded.
                    If blMethod Then
                        _ClsDataBase._StrSql = " delete from  Tb21 where Col813 is NULL "

                        blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                       ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    End If
                    ' Deduplicates: for each pair of decrypted Col813 and Col878 values, with
                    ' Col878 below 1000, only the row with the largest Col131 is kept. Example:
                    ' rows with Col131 5 and 9 that both decrypt to Col813 '42' and Col878 '3'
                    ' form one group with maximum 9, so row 5 is deleted and row 9 stays.
                    If blMethod Then
                        _ClsDataBase._StrSql = " delete from  Tb21 where Col131"
                        _ClsDataBase._StrSql &= " not in  (Select Id_TbHokm From "
                        _ClsDataBase._StrSql &= " ( select max(Id_TbHokm) as Id_TbHokm"
                        _ClsDataBase._StrSql &= ",ID_TbH580"
                        _ClsDataBase._StrSql &= ",Show"
                        _ClsDataBase._StrSql &= " from ( "
                        _ClsDataBase._StrSql &= " select Col131 as Id_TbHokm"
                        ' ID_TbH580 and Show are the decrypted texts of Col813 and Col878,
                        ' converted to nvarchar so they can be grouped and compared.
                        _ClsDataBase._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col813)) as ID_TbH580"
                        _ClsDataBase._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) as Show"
                        _ClsDataBase._StrSql &= " from  Tb21"
                        ' Decrypted Col878 text is compared with the integer 1000, so SQL Server
                        ' converts the text to int for the comparison; rows whose value is 1000 or
                        ' more, or whose decryption yields NULL, stay outside both the grouping
                        ' and the delete.
                        _ClsDataBase._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) <1000 "
                        _ClsDataBase._StrSql &= " and (Col878 is not null "
                        _ClsDataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) is not null) ) as tab "
                        ' Grouping on decrypted text means rows with the same plain Col813 and
                        ' Col878 share one group even when their stored ciphertexts differ.
                        _ClsDataBase._StrSql &= " Group By ID_TbH580"
                        _ClsDataBase._StrSql &= ",Show ) as tab)"
                        _ClsDataBase._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) <1000 "
                        _ClsDataBase._StrSql &= " and (Col878 is not null "
                        _ClsDataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) is not null)"
                        ' If this delete fails, blMethod is False and the fallback below repeats
                        ' the deduplication through the _Temp_Show work table.
                        blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                             ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                        ' The drop's result is overwritten by the create that follows, so a drop
                        ' that fails because no _Temp_Show exists doesn't stop the fallback.
                        If Not blMethod Then
                            _ClsDataBase._StrSql = "Drop Table _Temp_Show"
                            blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                             ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                            ' The work table holds raw ciphertext in varbinary columns, matching
                            ' the Tb21 columns it is compared against in the delete below.
                            _ClsDataBase._StrSql = " Create Table _Temp_Show("
                            _ClsDataBase._StrSql &= "Id_TbHokm numeric(18,0) null "
                            _ClsDataBase._StrSql &= ",ID_TbH580 varbinary(max) null "
                            _ClsDataBase._StrSql &= ",Show varbinary(max) null)"
                            blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                                 ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                            If blMethod Then
                                _ClsDataBase._StrSql = " insert into _Temp_Show("
                                _ClsDataBase._StrSql &= "Id_TbHokm"
                                _ClsDataBase._StrSql &= ",ID_TbH580"
                                _ClsDataBase._StrSql &= ",Show)"
                                ' Here grouping is on the stored bytes of Col813 and Col878 rather
                                ' than on decrypted text, so only rows with byte-identical
                                ' ciphertext share a group and keep a single max(Col131).
                                ' EncryptByPassPhrase output differs between calls for the same
                                ' text, so rows encrypted by separate calls stay in separate
                                ' groups.
                                _ClsDataBase._StrSql &= " select max(Col131) as Id_TbHokm"
                                _ClsDataBase._StrSql &= ",Col813 as ID_TbH580"
                                _ClsDataBase._StrSql &= ",Col878 as Show"
                                _ClsDataBase._StrSql &= " from  Tb21"
                                _ClsDataBase._StrSql &= " Group By Col813"
                                _ClsDataBase._StrSql &= ",Col878"
                                ' The HAVING clause applies the same below-1000, non-NULL filter
                                ' on decrypted Col878 as the first attempt, so only those groups
                                ' enter _Temp_Show.
                                _ClsDataBase._StrSql &= " Having convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878))  <1000 "
                                _ClsDataBase._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878))   is not null"
                                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                                If blMethod Then
                                    ' A Tb21 row survives when _Temp_Show holds a row with its own
                                    ' Col878 and Col813 bytes and its own Col131 as Id_TbHokm; the
                                    ' unqualified Col878 and Col813 in the subquery resolve to the
                                    ' outer Tb21 row. Only rows passing the below-1000 filter can
                                    ' be deleted.
                                    _ClsDataBase._StrSql = "Delete from Tb21"
                                    _ClsDataBase._StrSql &= " where Col131 not in ( "
                                    _ClsDataBase._StrSql &= " Select Id_TbHokm From _Temp_Show"
                                    _ClsDataBase._StrSql &= " where Col878=Show"
                                    _ClsDataBase._StrSql &= " and Col813=ID_TbH580)"
                                    _ClsDataBase._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) <1000 "
                                    _ClsDataBase._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) is not null"
                                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                                End If
                            End If
                        End If
                    End If
                    ' The drop's result isn't kept, so it can't change blMethod. When the first
                    ' delete succeeded, no _Temp_Show was created in this call, and the drop then
                    ' removes only one left from an earlier run or fails without effect on the
                    ' return value.
                    If blMethod Then
                        _ClsDataBase._StrSql = "Drop Table _Temp_Show"
                        _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    End If
                    If blMethod Then
                        ' @Score and @Fi are nvarchar text, so EncryptByPassPhrase stores the
                        ' encrypted strings '1822.5' and '6110842', the same form that the
                        ' decrypt-and-convert filters elsewhere read back.
                        _ClsDataBase._StrSql = "Declare @Score nvarchar(max);"
                        _ClsDataBase._StrSql &= "set @Score='1822.5';"
                        _ClsDataBase._StrSql &= "Declare @Fi nvarchar(max);"
                        _ClsDataBase._StrSql &= "set @Fi='6110842';"
                        _ClsDataBase._StrSql &= "Update Tb21 set "
                        _ClsDataBase._StrSql &= "Col385 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@Score),"
                        _ClsDataBase._StrSql &= "Col418 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@Score),"
                        _ClsDataBase._StrSql &= "Col872 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@Fi),"
                        _ClsDataBase._StrSql &= "Col924 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@Fi)"
                        ' Decrypted text is compared with the numeric 1822.0 and so converted to
                        ' numeric: a stored '1822' or '1822.0' matches and is rewritten, while
                        ' '1822.5' doesn't, so running the routine again changes nothing further.
                        ' A row whose text can't be converted makes the whole update fail, leaving
                        ' blMethod False and skipping the later steps.
                        _ClsDataBase._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col385)) = 1822.0 "
                        blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    End If
                    If blMethod Then
                        _ClsDataBase._StrSql = "Declare @str nvarchar(max);"
                        ' + binds tighter than &, so 10000 is added to ClsGlobal._CurrentMantaghe
                        ' before the text is built; with a _CurrentMantaghe of 7 the statement
                        ' sets @str to '10007'.
                        _ClsDataBase._StrSql &= "set @str='" & 10000 + ClsGlobal._CurrentMantaghe & "';"
                        _ClsDataBase._StrSql &= "Update Tb21 set "
                        _ClsDataBase._StrSql &= "Col878 = EncryptByPassPhrase('" & ClsDataBase._Keys & "', @str)"
                        ' NULL after decryption covers both a NULL Col878 and bytes that don't
                        ' decrypt with ClsDataBase._Keys, so rows of either kind are overwritten
                        ' with the encrypted value.
                        _ClsDataBase._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) is NULL  "
                        blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                        ' If the set-based update fails, the same rows are listed by Col131 and
                        ' updated one at a time. blMethod ends as the result of the last row's
                        ' update; if no row is listed it stays False from the failed update.
                        If blMethod = False Then
                            Dim dt As New DataTable("New")
                            _ClsDataBase._StrSql = " Select Col131 From Tb21"
                            _ClsDataBase._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) is NULL  "
                            _ClsDataBase._ReadData(dt, _Var_Type_DataBase, _strPath)
                            ' Each Col131 value is concatenated into the WHERE text of its own
                            ' update; a failure on one row doesn't stop the remaining rows from
                            ' being tried.
                            For Each _Dr In dt.Rows
                                _ClsDataBase._StrSql = "Declare @str nvarchar(max);"
                                _ClsDataBase._StrSql &= "set @str='" & 10000 + ClsGlobal._CurrentMantaghe & "';"
                                _ClsDataBase._StrSql &= "Update Tb21 set "
                                _ClsDataBase._StrSql &= "Col878 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@str)"
                                _ClsDataBase._StrSql &= " where Col131=" & _Dr(0)
                                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                                 ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                            Next
                        End If
                    End If
                    ' Sets Col2172 to encrypted '1' wherever it decrypts to NULL or to '0';
                    ' coalesce maps the NULL case to '0' so both share one comparison, and any
                    ' other stored value is left as is.
                    If blMethod Then
                        _ClsDataBase._StrSql = "Declare @Value nvarchar(max);"
                        _ClsDataBase._StrSql &= "set @Value='" & 1 & "';"
                        _ClsDataBase._StrSql &= " Update Tb21 Set Col2172 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@Value)"
                        _ClsDataBase._StrSql &= " where "
                        _ClsDataBase._StrSql &= " coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2172)),'0') = '0' "

                        blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                      ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    End If
                End If
            End If
        Else
            ' A failed probe on a typed database creates Tb21 with typed columns; as in the
            ' encrypted branch, nothing else runs afterwards in that call.
            If Not blMethod Then
                _ClsDataBase._StrSql = " create Table Tb21 ( "
                ' Local and Transfer get an identity bigint Col131 plus a plain numeric Col846;
                ' Send reverses the roles, making Col846 the identity key and Col131 a plain
                ' bigint. A type matching none of these cases, such as Key or Receive, adds
                ' neither column, so the table then begins with Col132.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col131 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _ClsDataBase._StrSql &= "Col131 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql &= "Col846 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _ClsDataBase._StrSql &= "Col846 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql &= "Col131 bigint,"
                End Select
                ' Every remaining column is typed and nullable with its own precision, for example
                ' nvarchar(10) for Col112 and Col111 and numeric(5,0) for Col878, which holds
                ' values up to 99999 and receives 10000 plus ClsGlobal._CurrentMantaghe further
                ' down.
                _ClsDataBase._StrSql &= "Col132 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col833 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col123 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col112 nvarchar(10) null,"
                _ClsDataBase._StrSql &= "Col111 nvarchar(10) null,"
                _ClsDataBase._StrSql &= "Col125 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col124 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col121 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col122 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col118 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col130 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2496 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col113 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col116 nvarchar(4000) null,"
                _ClsDataBase._StrSql &= "Col2127 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col115 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2135 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col133 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col127 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col128 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col119 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col117 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col134 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col114 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col126 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col885 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col886 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col120 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col930 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col932 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col929 numeric(4,0) null,"
                _ClsDataBase._StrSql &= "Col931 numeric(4,0) null,"
                _ClsDataBase._StrSql &= "Col723 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col801 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col802 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col813 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col830 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col849 numeric(18,2) null,"
                _ClsDataBase._StrSql &= "Col871 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col872 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col875 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col873 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col874 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col924 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col927 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col925 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col926 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col928 numeric(1,0) null,"
                _ClsDataBase._StrSql &= "Col876 numeric(2,0) null,"
                _ClsDataBase._StrSql &= "Col879 numeric(5,0) null,"
                _ClsDataBase._StrSql &= "Col877 numeric(2,0) null,"
                _ClsDataBase._StrSql &= "Col878 numeric(5,0) null,"
                _ClsDataBase._StrSql &= "Col895 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col900 numeric(18,11) null,"
                _ClsDataBase._StrSql &= "Col972 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col973 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col974 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col894 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col893 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col129 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col933 numeric(18,5) null,"
                _ClsDataBase._StrSql &= "Col902 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col903 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2136 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col904 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col905 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col906 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col907 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col908 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col909 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col910 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col911 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col912 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col913 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col914 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col915 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col916 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col917 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col918 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col919 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col920 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col975 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col976 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col977 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col921 numeric(9,4) null,"
                _ClsDataBase._StrSql &= "Col922 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col968 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col969 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1180 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1181 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1182 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1183 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1184 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1185 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col938 nvarchar(4000) null,"
                _ClsDataBase._StrSql &= "Col939 nvarchar(4000) null,"
                _ClsDataBase._StrSql &= "Col970 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col971 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1048 numeric(2,0) null,"
                _ClsDataBase._StrSql &= "Col1049 numeric(2,0) null,"
                _ClsDataBase._StrSql &= "Col2002 numeric(18,11) null,"
                _ClsDataBase._StrSql &= "Col2003 numeric(18,11) null,"
                _ClsDataBase._StrSql &= "Col1050 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1051 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1055 numeric(18,5) null,"
                _ClsDataBase._StrSql &= "Col1173 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1174 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1175 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1176 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1177 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col1178 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col2140 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col2141 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col100 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col99 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col423 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col424 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col96 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col94 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col385 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col386 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col418 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col419 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col388 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col384 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col95 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col399 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col400 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col97 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col2004 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col98 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col401 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col415 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col417 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col387 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col420 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col422 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col416 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col421 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col2121 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2148 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2149 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col2150 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2151 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col2215 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2216 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col2217 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2218 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col2225 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2226 numeric(18,11) Null,"
                _ClsDataBase._StrSql &= "Col2227 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2228 numeric(18,11) NULL,"
                _ClsDataBase._StrSql &= "Col2152 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2153 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2161 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2162 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2163 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2164 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2166 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2167 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2168 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2169 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2170 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2171 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2179 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col2172 numeric(18,0) Null,"
                _ClsDataBase._StrSql &= "Col923 numeric(18,0) null   ) "
                ' The create's result becomes blMethod and is what the function returns for a
                ' newly created table.
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
            Else
                Dim i As Integer
                i = 0
                ' Same probe-then-alter-or-add loop as in the encrypted branch, stopping at the
                ' first failing column, but here each column gets its own SQL type from the map
                ' below.
                While i < c.Columns.Count And blMethod
                    ' A successful select of the single column marks it as present and chooses
                    ' alter Column; a failure chooses Add Column.
                    _ClsDataBase._StrSql = "Select " & ClsHokm._AddColumns(c.Columns(i).ColumnName) & " From Tb21"

                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                    ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)

                    ' In this branch the argument is never Network or Local_SqlExperss. The add
                    ' form is therefore always " Add Column ".
                    _ClsDataBase._StrSql = " Alter Table Tb21" & _
                                            IIf(blMethod, " alter Column ", _
                                                IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                                    _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                                            ClsHokm._AddColumns(c.Columns(i).ColumnName)
                    ' There is no Case Else here, so a name that matches none of the labels gets
                    ' no type text appended to its statement. Labels are compared with the names
                    ' exactly as c reports them.
                    Select Case c.Columns(i).ColumnName
                        Case "Barjestegi"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Id_TbHokm"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _ClsDataBase._StrSql &= " bigint "
                                Case ClsGlobal._TypeDataBase.Key, ClsGlobal._TypeDataBase.Setup, ClsGlobal._TypeDataBase.Network_Read, _
                                 ClsGlobal._TypeDataBase.Receive, ClsGlobal._TypeDataBase.Network_Demo, ClsGlobal._TypeDataBase.FromTemp
                            End Select
                        ' On Send this column is given an identity bigint primary key; the execute
                        ' rule below runs that text on Send only when the probe found the column
                        ' missing, so an existing one is never altered.
                        Case "ID_TbHokm_Transfer"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.Network
                                    _ClsDataBase._StrSql &= " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _ClsDataBase._StrSql &= " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Key, ClsGlobal._TypeDataBase.Setup, ClsGlobal._TypeDataBase.Network_Read, _
                            ClsGlobal._TypeDataBase.Receive, ClsGlobal._TypeDataBase.Network_Demo, ClsGlobal._TypeDataBase.FromTemp
                            End Select
                        Case "DtEnd"
                            _ClsDataBase._StrSql &= " nvarchar(10) null "
                        Case "Dtstart"
                            _ClsDataBase._StrSql &= " nvarchar(10) null "
                        Case "FogholadeSakhtiKar"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "FogholadeShoghl"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Id_TbPrs"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "FogholadeIsarGari"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "KhGang"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "FogholadeModiriat"
                            _ClsDataBase._StrSql &= " numeric(18,0) null  "
                        Case "MSum", "MSum_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Per"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Post"
                            _ClsDataBase._StrSql &= " nvarchar(4000) null  "
                        Case "ID_TbPost"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "CodePost_Calrorio"
                            _ClsDataBase._StrSql &= " numeric(18,0) null  "
                        Case "RotbeShoghli", "PerfectTalent"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Sal"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "FogholadeIsarGari51"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "MabeoTefavoteT2BandZM87Isaragran"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Shaghel"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Shoghl"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Raste"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Tabaghe"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        ' These names get numeric(18,11), the same precision the typed create
                        ' gives to its numeric(18,11) columns.
                        Case "Score_Tadil_Hokm", "Score_TafavotBandYe98_Hokm", "Max_Score_Tadil_Hokm", "Max_Score_TafavotBandYe98_Hokm", "Max_Score_Tadil", "Max_Score_TafavotBandYe98", _
                            "Score_FogholadeTakhassosi", "Score_FogholadeTakhassosi_Hokm", "Score_FogholadeMashaghelKhadamati", "Score_FogholadeMashaghelKhadamati_Hokm", "Score_FogholadeKhas", "Score_FogholadeKhas_Hokm", "Score_TafavotTatbigh_J_1_B_Alef_T_12_1403", "Score_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,11) Null "
                        Case "Tadil", "Fi_Tadil_Calc", "BandZ", "Type_For_Form_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "TafavotTatbigh", "TafavotTatbigh_Maghamat", "TafavotTatbigh_Maghamat_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Post_Maghamat", "Post_Maghamat_Hokm"
                            _ClsDataBase._StrSql &= " numeric(4,0) null "
                        Case "Type"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "ID_TbH580"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "ID_TbUser"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Aelemandi", "BadiAbohava", "Olad", "ToseaYafteh"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Aelemandi_Hokm", "BadiAbohava_Hokm", "Olad_Hokm", "ToseaYafteh_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Load_From_Personli"
                            _ClsDataBase._StrSql &= " numeric(1,0) null "
                        Case "Vige", "TypeEstekhdam_Hokm", "TypeIsar_Hokm", "RotbeHerfei", "ID_TbHokm_Transfer", "TafavotBandYe98"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "GradeRotbe"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Course"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "ChildNo", "HadeaghlDaryafti", "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400", "FogholAdeNeshanhaiDolai"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Show"
                            _ClsDataBase._StrSql &= " numeric(5,0) null "
                        Case "Score_Vige", "Score_FogholadeRotbeBandi"
                            _ClsDataBase._StrSql &= " numeric(18,5) Null "
                        Case "Tabaghe_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Rotbe_Hokm", "PerfectTalent_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Rank_Hokm", "Rank"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Shoghl_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "FogholadeModiriat_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Shaghel_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "TafavotTatbigh_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "FogholadeIsarGari_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "KhGang_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Barjestegi_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "FogholadeShoghl_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "FogholadeSakhtiKar_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "FogholadeIsarGari51_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "MabeoTefavoteT2BandZM87Isaragran_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Vige_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "RotbeHerfei_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "GradeRotbe_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "HadeaghlDaryafti_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "FogholAdeNeshanhaiDolai_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "DarsadZarib"
                            _ClsDataBase._StrSql &= " numeric(9,4) Null "
                        Case "Course_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Score_FogholadeRotbeBandi"
                            _ClsDataBase._StrSql &= " numeric(18,5) Null "
                        Case "Raste_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        Case "Calculated_Parameter"
                            _ClsDataBase._StrSql &= " nvarchar(4000) null "
                        Case "Current_Parameter"
                            _ClsDataBase._StrSql &= " nvarchar(4000) null "
                        ' All names in this list are typed numeric(18,0) null, like most other
                        ' plain columns of the typed layout.
                        Case "TafavotTatbigh_J_1_B_Alef_T_12_1403", "TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm", _
                        "TafavotTatbigh_J_1_B_Alef_T_12_1402", "TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm", _
                        "TafavotTatbigh_J_1_B_Alef_T_12_1401", "TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm", _
                        "TafavotTatbigh_J_1_B_Alef_T_12_1400", "TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm", _
                        "TafavotTatbigh_J_1_B_Alef_T_12_1399", "TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm", _
                        "TafavotTatbighSal90", "TafavotTatbighKalanshahr", "TafavotTatbighSal90_Hokm", "TafavotTatbighKalanshahr_Hokm", "FogholadeHemayatGhazai_Hokm", "FogholadeHemayatGhazai", _
                        "FogholadeRotbeBandi_Hokm", "FogholadeRotbeBandi", "Tarmim", "Tarmim_Hokm", "Tadil_Hokm", "TafavotBandYe98_Hokm", "Last_Tadil_Hokm", "Last_TafavotBandYe98_Hokm", _
                        "FogholadeTakhassosi", "FogholadeTakhassosi_Hokm", "FogholadeMashaghelKhadamati", "FogholadeMashaghelKhadamati_Hokm", "FogholadeKhas", "FogholadeKhas_Hokm", _
                        "TafavotTatbigh_J_1_B_Alef_T_12_1403", "TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm", "Year_Last_Fi_Tadil", "Year_Last_Fi_TafavotBandYe98", "FogholadeModiriat_BandZ", "FogholadeModiriat_BandZ_Hokm", "FogholadeShoghl_BandZ", "FogholadeShoghl_BandZ_Hokm", "BandZ"
                            _ClsDataBase._StrSql &= " numeric(18,0) null "
                        ' The alter text built so far is kept in strSql because _StrSql is reused
                        ' for the read and the update below. The alter runs once inside this case.
                        ' At the end of the case _StrSql holds a select of the column, so the common
                        ' execute step after the Select Case checks that the column now exists.
                        Case "Score"
                            Dim strSql As String = _ClsDataBase._StrSql
                            strSql &= " numeric(18,2) null "
                            Dim _dtScore As New DataTable("New")
                            ' Every row with a non-null Col849 is copied into _dtScore together
                            ' with its Col131, so the values survive the zeroing that follows.
                            _ClsDataBase._StrSql = "Select Col131,Col849 From Tb21 where Col849 is not null "
                            _ClsDataBase._ReadData(_dtScore, (IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                            ' Every row gets Col849 = 0 before the alter runs, so the column holds
                            ' nothing but 0 while its type changes. Rows that were NULL become 0
                            ' and stay 0, since only the saved non-null values are written back.
                            _ClsDataBase._StrSql = " Update Tb21 set "
                            _ClsDataBase._StrSql &= "Col849 = 0 "
                            blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                          ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                            ' The saved alter text runs here; its result decides whether the saved
                            ' values are restored.
                            _ClsDataBase._StrSql = strSql
                            blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                          ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                            ' If the alter failed or nothing was saved, the zeros remain. Each
                            ' saved row is restored by its Col131 with the value concatenated into
                            ' the statement text, and blMethod ends as the result of the last
                            ' restore.
                            If _dtScore.Rows.Count <> 0 And blMethod Then

                                For Each _Dr As DataRow In _dtScore.Rows
                                    _ClsDataBase._StrSql = " Update Tb21 set "
                                    If Not IsDBNull(_Dr.Item(1)) Then
                                        _ClsDataBase._StrSql = " Update Tb21 set "
                                        If Not IsDBNull(_Dr.Item(1)) Then
                                            _ClsDataBase._StrSql &= "Col849 = " & _Dr.Item(1)
                                        Else
                                            _ClsDataBase._StrSql &= "Col849 = 0 "
                                        End If
                                        _ClsDataBase._StrSql &= " where Col131 = " & _Dr.Item(0)
                                        blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                                      ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                                    End If
                                Next
                            End If
                            _ClsDataBase._StrSql = "Select " & ClsHokm._AddColumns(c.Columns(i).ColumnName) & " From Tb21"
                        Case "Score_Aelemandi", "Score_Aelemandi_Hokm", "Score_FogholadeHemayatGhazai", "Score_FogholadeHemayatGhazai_Hokm", "Score_FogholadeIsarGari", "Score_FogholadeIsarGari_Hokm", _
                        "Score_FogholadeModiriat", "Score_FogholadeModiriat_Hokm", "Score_FogholAdeNeshanhaiDolai", "Score_FogholAdeNeshanhaiDolai_Hokm", "Score_FogholadeSakhtiKar", "Score_FogholadeSakhtiKar_Hokm", _
                        "Score_FogholadeShoghl", "Score_FogholadeShoghl_Hokm", "Score_KhGang", "Score_KhGang_Hokm", "Score_Olad", "Score_Olad_Hokm", "Score_FogholadeRotbeBandi", "Score_RotbeBandi_Hokm", _
                        "Score_Shaghel", "Score_Shaghel_Hokm", "Score_Shoghl", "Score_Shoghl_Hokm", "Score_Tadil", "Score_Tadil_Hokm", "Score_TafavotBandYe98", "Score_TafavotBandYe98_Hokm", "Score_Tarmim", _
                         "Score_Tarmim_Hokm", "Score_Vige", "Score_Vige_Hokm", "Score_Tadil", "Score_TafavotBandYe98", "Max_Score_TafavotBandYe98", _
                         "Max_Score_TafavotBandYe98_Hokm", "Max_Score_Tadil", "Max_Score_Tadil_Hokm", "Score_FogholadeModiriat_BandZ", "Score_FogholadeModiriat_BandZ_Hokm", "Score_FogholadeShoghl_BandZ", "Score_FogholadeShoghl_BandZ_Hokm"
                            _ClsDataBase._StrSql &= " numeric(18,11) Null "
                    End Select
                    ' As in the encrypted loop, these two names never run a statement and never
                    ' stop the loop.
                    If c.Columns(i).ColumnName.ToLower = "TafavotTatbigh_J_1_B_Alef_T_12".ToLower Or _
                c.Columns(i).ColumnName.ToLower = "TafavotTatbigh_J_1_B_Alef_T_12_Hokm".ToLower Then
                        blMethod = True
                    Else

                        ' A column's statement runs unless it is Id_TbHokm, or it is
                        ' ID_TbHokm_Transfer on Receive, or it is an existing ID_TbHokm_Transfer
                        ' on Send. Example: on Send with ID_TbHokm_Transfer present, the probe's
                        ' True is kept; with it missing, the add with identity primary key runs.
                        ' On Receive it never runs, so a missing column leaves the probe's False
                        ' and ends the loop.
                        If c.Columns(i).ColumnName.ToLower <> "Id_TbHokm".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive _
                         Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And c.Columns(i).ColumnName.ToLower <> "ID_TbHokm_Transfer".ToLower)) _
                         And Not (blMethod And _Var_Type_DataBase = ClsGlobal._TypeDataBase.Send And c.Columns(i).ColumnName.ToLower = "ID_TbHokm_Transfer".ToLower) Then
                            blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                          ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                        ElseIf blMethod = False And c.Columns(i).ColumnName.ToLower = "Id_TbHokm".ToLower Then
                            ' Id_TbHokm is added only when its probe failed; an existing key
                            ' column keeps its definition and blMethod keeps the probe's True.
                            blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                          ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                        End If
                    End If
                    ' A failure shows the fixed message and ends the loop, but unlike the
                    ' encrypted branch the fill and deduplication steps below run whatever the
                    ' loop's outcome.
                    If blMethod = False Then
                        MsgBox("خطا در به روزرسانی احکام ")
                    End If
                    i += 1
                End While
                ' From here each step overwrites blMethod, so an earlier failure is forgotten once
                ' a later step succeeds. This and the next few updates copy a source column into a
                ' NULL target, using 0 when the source is NULL too: a row with Col922 NULL and
                ' Col879 15 gets 15, one with both NULL gets 0.
                _ClsDataBase._StrSql = " Update Tb21 set "
                _ClsDataBase._StrSql &= "Col922 = Coalesce(Col879,0)"
                _ClsDataBase._StrSql &= " where Col922 is null "
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                ' Same pattern: a NULL Col923 takes Col134, or 0 when Col134 is also NULL.
                _ClsDataBase._StrSql = " Update Tb21 set "
                _ClsDataBase._StrSql &= "Col923 = Coalesce(Col134,0)"
                _ClsDataBase._StrSql &= " where Col923 is null "
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)

                ' A NULL Col903 takes Col115, or 0.
                _ClsDataBase._StrSql = " Update Tb21 set "
                _ClsDataBase._StrSql &= "Col903 = Coalesce(Col115,0) "
                _ClsDataBase._StrSql &= " where Col903 is null "
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                ' A NULL Col902 takes Col114, or 0.
                _ClsDataBase._StrSql = " Update Tb21 set "
                _ClsDataBase._StrSql &= "Col902 = Coalesce(Col114,0) "
                _ClsDataBase._StrSql &= " where Col902 is null "
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                ' A NULL Col916 takes Col830, or 0.
                _ClsDataBase._StrSql = " Update Tb21 set "
                _ClsDataBase._StrSql &= "Col916 = Coalesce(Col830,0) "
                _ClsDataBase._StrSql &= " where Col916 is null "
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                ' A NULL Col917 takes Col876, or 0.
                _ClsDataBase._StrSql = " Update Tb21 set "
                _ClsDataBase._StrSql &= "Col917 = Coalesce(Col876,0)"
                _ClsDataBase._StrSql &= " where Col917 is null "
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                ' One statement replaces NULL with 0 in all eight columns of any row that has a
                ' NULL in at least one of them; columns that already hold a value keep it through
                ' coalesce.
                _ClsDataBase._StrSql = "Update Tb21 Set "
                _ClsDataBase._StrSql &= "Col1173= coalesce(Col1173,0)"
                _ClsDataBase._StrSql &= ",Col1174= coalesce(Col1174,0)"
                _ClsDataBase._StrSql &= ",Col1175= coalesce(Col1175,0)"
                _ClsDataBase._StrSql &= ",Col1176= coalesce(Col1176,0)"
                _ClsDataBase._StrSql &= ",Col1177= coalesce(Col1177,0)"
                _ClsDataBase._StrSql &= ",Col1178= coalesce(Col1178,0)"
                _ClsDataBase._StrSql &= ",Col2140= coalesce(Col2140,0)"
                _ClsDataBase._StrSql &= ",Col2141= coalesce(Col2141,0)"
                _ClsDataBase._StrSql &= " where Col1173 is null "
                _ClsDataBase._StrSql &= " or Col1174 is null "
                _ClsDataBase._StrSql &= " or Col1175 is null "
                _ClsDataBase._StrSql &= " or Col1176 is null "
                _ClsDataBase._StrSql &= " or Col1177 is null "
                _ClsDataBase._StrSql &= " or Col1178 is null "
                _ClsDataBase._StrSql &= " or Col2140 is null "
                _ClsDataBase._StrSql &= " or Col2141 is null "
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                ' Because the update above leaves none of the eight columns NULL when it succeeds,
                ' this read finds rows only if that update didn't take effect, and only then do
                ' the source-based fills below run.
                Dim _dt As New DataTable("New")
                _ClsDataBase._StrSql = "Select 1 From Tb21"
                _ClsDataBase._StrSql &= " where Col1173 is null "
                _ClsDataBase._StrSql &= " or Col1174 is null "
                _ClsDataBase._StrSql &= " or Col1175 is null "
                _ClsDataBase._StrSql &= " or Col1176 is null "
                _ClsDataBase._StrSql &= " or Col1177 is null "
                _ClsDataBase._StrSql &= " or Col1178 is null "
                _ClsDataBase._StrSql &= " or Col2140 is null "
                _ClsDataBase._StrSql &= " or Col2141 is null "
                ' The object that _ReadData returns is asked for its row count; 0 skips the whole
                ' block.
                If _ClsDataBase._ReadData(_dt, (IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath).Rows.Count <> 0 Then
                    ' Each target is filled from a source column when it is 0 or NULL: Col1173 and
                    ' Col1175 from Col126, Col1174 and Col1176 from Col871, Col1177 and Col2140
                    ' from Col2002, Col1178 and Col2141 from Col2003.
                    _ClsDataBase._StrSql = " Update Tb21 set "
                    _ClsDataBase._StrSql &= "Col1173 = coalesce(Col126,0)"
                    ' The first four characters of Col111 are converted to a number and compared
                    ' with 1398: a Col111 starting with 1399 passes, one starting with 1397
                    ' doesn't, and a NULL Col111 never passes. Characters that can't be converted
                    ' make the whole update fail.
                    _ClsDataBase._StrSql &= " where convert(numeric(18,0), substring(Col111,1,4))>=1398"
                    _ClsDataBase._StrSql &= " and coalesce(Col1173,0)=0"
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    _ClsDataBase._StrSql = " Update Tb21 set "
                    ' Same filter; Col1174 takes Col871, or 0, where it is still 0 or NULL.
                    _ClsDataBase._StrSql &= "Col1174 = coalesce(Col871,0)"
                    _ClsDataBase._StrSql &= " where convert(numeric(18,0), substring(Col111,1,4))>=1398"
                    _ClsDataBase._StrSql &= " and coalesce(Col1174,0)=0"
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    '' Update Col1175 ,Col1176
                    _ClsDataBase._StrSql = " Update Tb21 set "
                    ' Col1175 takes the same source as Col1173.
                    _ClsDataBase._StrSql &= "Col1175 = coalesce(Col126,0)"
                    _ClsDataBase._StrSql &= " where convert(numeric(18,0), substring(Col111,1,4))>=1398"
                    _ClsDataBase._StrSql &= " and coalesce(Col1175,0)=0"
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    _ClsDataBase._StrSql = " Update Tb21 set "
                    ' Col1176 takes the same source as Col1174.
                    _ClsDataBase._StrSql &= "Col1176 = coalesce(Col871,0)"
                    _ClsDataBase._StrSql &= " where convert(numeric(18,0), substring(Col111,1,4))>=1398"
                    _ClsDataBase._StrSql &= " and coalesce(Col1176,0)=0"
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    '' Update Col1177 ,Col1178
                    _ClsDataBase._StrSql = " Update Tb21 set "
                    ' Col1177 takes Col2002, or 0, under the same Col111 filter.
                    _ClsDataBase._StrSql &= "Col1177 = coalesce(Col2002,0)"
                    _ClsDataBase._StrSql &= " where convert(numeric(18,0), substring(Col111,1,4))>=1398"
                    _ClsDataBase._StrSql &= " and coalesce(Col1177,0)=0"
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    _ClsDataBase._StrSql = " Update Tb21 set "
                    ' Col1178 takes Col2003, or 0.
                    _ClsDataBase._StrSql &= "Col1178 = coalesce(Col2003,0)"
                    _ClsDataBase._StrSql &= " where convert(numeric(18,0), substring(Col111,1,4))>=1398"
                    _ClsDataBase._StrSql &= " and coalesce(Col1178,0)=0"
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    _ClsDataBase._StrSql = " Update Tb21 set "
                    ' Col2140 takes the same source as Col1177.
                    _ClsDataBase._StrSql &= "Col2140 = coalesce(Col2002,0)"
                    _ClsDataBase._StrSql &= " where convert(numeric(18,0), substring(Col111,1,4))>=1398"
                    _ClsDataBase._StrSql &= " and coalesce(Col2140,0)=0"
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    _ClsDataBase._StrSql = " Update Tb21 set "
                    ' Col2141 takes the same source as Col1178.
                    _ClsDataBase._StrSql &= "Col2141 = coalesce(Col2003,0)"
                    _ClsDataBase._StrSql &= " where convert(numeric(18,0), substring(Col111,1,4))>=1398"
                    _ClsDataBase._StrSql &= " and coalesce(Col2141,0)=0"
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)

                End If
                ' Rows that have a Col111 value get Col1048 = 0 where it is NULL; since the WHERE
                ' admits only NULL Col1048, coalesce yields 0 for every row it touches.
                _ClsDataBase._StrSql = "Update Tb21"
                _ClsDataBase._StrSql &= " Set Col1048=Coalesce(Col1048,0) "
                _ClsDataBase._StrSql &= " where "
                _ClsDataBase._StrSql &= "Col111 is not null "
                _ClsDataBase._StrSql &= " and "
                _ClsDataBase._StrSql &= " Col1048 is null "
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                ' As with the eight columns above, rows still NULL here mean the set-based update
                ' didn't take effect, and only then does the group-based fill below run.
                _dt = New DataTable("New")
                _ClsDataBase._StrSql = "Select 1 From Tb21"
                _ClsDataBase._StrSql &= " where "
                _ClsDataBase._StrSql &= "Col111 is not null "
                _ClsDataBase._StrSql &= " and "
                _ClsDataBase._StrSql &= "Col1048 is NULL "
                If _ClsDataBase._ReadData(_dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                        ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath).Rows.Count <> 0 Then
                    ' Each row still missing Col1048 is paired with the largest Col1048 among all
                    ' rows sharing its Col813 and Col132, NULL counted as 0. Example: a group
                    ' holding 5 and NULL gives the NULL row 5; a group holding only NULLs gives 0.
                    _ClsDataBase._StrSql = " Select Tab.Col813"
                    _ClsDataBase._StrSql &= ",Tab.Col132"
                    _ClsDataBase._StrSql &= ",Tab.Col131 as Id_TbHokm"
                    _ClsDataBase._StrSql &= ",Tab_Max.Col1048"
                    _ClsDataBase._StrSql &= " From "
                    _ClsDataBase._StrSql &= " ( select max(coalesce(Col1048,0)) as Col1048"
                    _ClsDataBase._StrSql &= ",Col813"
                    _ClsDataBase._StrSql &= ",Col132"
                    _ClsDataBase._StrSql &= " from  Tb21"
                    ' Tab_Max groups the whole table, so the maximum may come from any row of the
                    ' pair, including rows whose Col111 is NULL.
                    _ClsDataBase._StrSql &= " Group By Col813"
                    _ClsDataBase._StrSql &= ",Col132) as Tab_Max "
                    _ClsDataBase._StrSql &= " inner join "
                    _ClsDataBase._StrSql &= "( Select Col813"
                    _ClsDataBase._StrSql &= ",Col132"
                    _ClsDataBase._StrSql &= ",Col131"
                    _ClsDataBase._StrSql &= " from  Tb21"
                    _ClsDataBase._StrSql &= " where "
                    _ClsDataBase._StrSql &= "Col111 is not null "
                    _ClsDataBase._StrSql &= " and "
                    _ClsDataBase._StrSql &= "Col1048 is null ) as Tab "
                    ' Rows whose Col813 or Col132 is NULL never satisfy the = join, so they
                    ' receive no value from this query.
                    _ClsDataBase._StrSql &= " on "
                    _ClsDataBase._StrSql &= "Tab_Max.Col813"
                    _ClsDataBase._StrSql &= "=Tab.Col813"
                    _ClsDataBase._StrSql &= " and "
                    _ClsDataBase._StrSql &= "Tab_Max.Col132"
                    _ClsDataBase._StrSql &= "=Tab.Col132"
                    _dt = New DataTable("New")
                    _ClsDataBase._ReadData(_dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                        ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    ' Each paired row is updated by its Col131 with its group's maximum; blMethod
                    ' ends as the last update's result.
                    For Each _Dr As DataRow In _dt.Rows
                        If Not IsDBNull(_Dr.Item("Col1048")) Then
                            _ClsDataBase._StrSql = " Update Tb21"
                            _ClsDataBase._StrSql &= " set Col1048"
                            _ClsDataBase._StrSql &= "=" & _Dr.Item("Col1048")
                            _ClsDataBase._StrSql &= " where Col131"
                            _ClsDataBase._StrSql &= "=" & _Dr.Item("Id_TbHokm")
                            blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                                ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                        End If
                    Next
                End If
                ' Selecting from _Temp_Show tests whether a work table remains from before; only
                ' then is it dropped, so the create below starts from a new table.
                _ClsDataBase._StrSql = " Select 1 From _Temp_Show"
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                    ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                If blMethod Then
                    _ClsDataBase._StrSql = "Drop Table _Temp_Show"
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                    ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                End If
                ' Here the work table uses numeric columns to match the typed Tb21 columns it is
                ' compared with.
                _ClsDataBase._StrSql = " Create Table _Temp_Show("
                _ClsDataBase._StrSql &= "Id_TbHokm numeric(18,0) "
                _ClsDataBase._StrSql &= ",ID_TbH580 numeric(18,0) "
                _ClsDataBase._StrSql &= ",Show numeric(18,0))"
                blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                If blMethod Then
                    _ClsDataBase._StrSql = " insert into _Temp_Show("
                    _ClsDataBase._StrSql &= "Id_TbHokm"
                    _ClsDataBase._StrSql &= ",ID_TbH580"
                    _ClsDataBase._StrSql &= ",Show)"
                    ' Keeps the largest Col131 for each pair of Col813 and Col878 values whose
                    ' Col878 is below 1000. Example: rows 5 and 9, both with Col813 42 and Col878
                    ' 3, give one work row with Id_TbHokm 9.
                    _ClsDataBase._StrSql &= " select max(Col131) as Id_TbHokm"
                    _ClsDataBase._StrSql &= ",Col813"
                    _ClsDataBase._StrSql &= ",Col878"
                    _ClsDataBase._StrSql &= " from  Tb21"
                    _ClsDataBase._StrSql &= " Group By Col813"
                    _ClsDataBase._StrSql &= ",Col878"
                    ' Groups with Col878 of 1000 or more, or NULL, are left out, so their rows are
                    ' never candidates for the delete below.
                    _ClsDataBase._StrSql &= " Having Col878 <1000 "
                    _ClsDataBase._StrSql &= " and Col878 is not null"
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    If blMethod Then
                        ' With the work row from the example, row 5 is deleted and row 9 kept.
                        _ClsDataBase._StrSql = "Delete from Tb21"
                        _ClsDataBase._StrSql &= " where Col131 not in ( "
                        _ClsDataBase._StrSql &= " Select Id_TbHokm From _Temp_Show"
                        ' The correlation uses =, which is never true for NULL, so a row whose
                        ' Col813 is NULL finds no match and is deleted along with every other row
                        ' of its NULL group.
                        _ClsDataBase._StrSql &= " where Col878=Show"
                        _ClsDataBase._StrSql &= " and Col813=ID_TbH580)"
                        _ClsDataBase._StrSql &= " and Col878 <1000 "
                        _ClsDataBase._StrSql &= " and Col878 is not null"
                        blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                             ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    End If
                End If
                ' The drop's result isn't stored, so blMethod still reflects the create, insert or
                ' delete above.
                _ClsDataBase._StrSql = "Drop Table _Temp_Show"
                _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                ' If any of those failed, the same grouping is read back and, for each group,
                ' every row other than the kept Col131 is deleted one statement at a time.
                If Not blMethod Then
                    _ClsDataBase._StrSql = " Select Id_TbHokm"
                    _ClsDataBase._StrSql &= ",Col813"
                    _ClsDataBase._StrSql &= ",Col878 From ("
                    _ClsDataBase._StrSql &= " select max(Col131) as Id_TbHokm"
                    _ClsDataBase._StrSql &= ",Col813"
                    _ClsDataBase._StrSql &= ",Col878"
                    _ClsDataBase._StrSql &= " from  Tb21"
                    _ClsDataBase._StrSql &= " Group By Col813"
                    _ClsDataBase._StrSql &= ",Col878"
                    _ClsDataBase._StrSql &= " Having Col878 <1000 "
                    _ClsDataBase._StrSql &= " and Col878 is not null)as tab "
                    _dt = New DataTable("New")
                    _ClsDataBase._ReadData(_dt, (IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                      ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                    For Each r In _dt.Rows
                        If Not IsDBNull(r(0)) Then
                            _ClsDataBase._StrSql = "Delete from Tb21"
                            ' r(0) is the kept Col131, r(1) the group's Col813 and r(2) its
                            ' Col878, each concatenated into the statement text; blMethod ends as
                            ' the last delete's result, or stays False when no group was read.
                            _ClsDataBase._StrSql &= " where Col131<>" & r(0)
                            ' A NULL Col813 is matched with "is null", so in this per-group path
                            ' the NULL group keeps its largest row.
                            _ClsDataBase._StrSql &= IIf(IsDBNull(r(1)), " and Col813 is null", " and Col813=" & r(1))
                            _ClsDataBase._StrSql &= " and Col878=" & r(2)
                            blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                        End If
                    Next
                End If
                ' Typed counterpart of the fixed update in the encrypted branch: rows whose Col385
                ' is exactly 1822.0 get Col385 and Col418 set to 1822.5 and Col872 and Col924 set
                ' to 6110842. Rows already at 1822.5 no longer match, so repeated runs leave them
                ' alone.
                If blMethod Then
                    _ClsDataBase._StrSql = "Update Tb21 set "
                    _ClsDataBase._StrSql &= "Col385 = 1822.5 , "
                    _ClsDataBase._StrSql &= "Col418 = 1822.5 ,"
                    _ClsDataBase._StrSql &= "Col872 = 6110842 ,"
                    _ClsDataBase._StrSql &= "Col924 = 6110842 "
                    _ClsDataBase._StrSql &= " where Col385 = 1822.0 "
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                End If
                ' + binds tighter than &, so with a ClsGlobal._CurrentMantaghe of 7 the statement
                ' sets 10007. For any _CurrentMantaghe of 0 or more the value lies outside the
                ' below-1000 filter of the deduplication steps, so these rows aren't deduplicated
                ' on later runs.
                If blMethod Then
                    _ClsDataBase._StrSql = "Update Tb21 set "
                    _ClsDataBase._StrSql &= "Col878 = " & 10000 + ClsGlobal._CurrentMantaghe
                    _ClsDataBase._StrSql &= " where Col878 is NULL  "
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                         ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)
                End If
                ' A NULL or 0 Col2172 becomes 1; any other value stays.
                If blMethod Then
                    _ClsDataBase._StrSql = "Update Tb21 set "
                    _ClsDataBase._StrSql &= "Col2172 = " & 1
                    _ClsDataBase._StrSql &= " where coalesce(Col2172,0)=0  "
                    blMethod = _ClsDataBase._ExecuteDatabase((IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                       ClsGlobal._Current_DataBase, _Var_Type_DataBase)), _strPath)

                End If
            End If
        End If
        ' The Boolean returned is the last value assigned to blMethod on the path taken: the
        ' create result when the table was missing, or the result of the last step that ran in a
        ' migration path. An earlier step's failure isn't reflected once a later step reassigns
        ' it.
        Return blMethod
    End Function
    
End Class
