''' <summary>
''' Table and column names by code, for the access classes that name them through this class
''' rather than through their Data class. Each constant equals the Data class constant.
''' </summary>
Public Class ClsSystemInfo
    Public Const ctbTbParameter As String = ClsParameter._TablesName
    Public Const ctbTbItemHokmHazineSafarTransfer As String = ClsTbItemHokmHazineSafarTransferData._TablesName
    Public Const ctbTbBedehiKosor As String = ClsTbHHazineSafarTransferData._TablesName
    Public Const cCol106 As String = ClsParameter._Col_Type_TbPara
    Public Const cCol845 As String = "Col845"
    Public Const cCol2386 As String = ClsTbHHazineSafarTransferData._Col_ID_TbHHazineSafarTransfer
    Public Const cCol2408 As String = "Col2408"
    Public Const cCol2410 As String = "Col2410"
    Public Const cCol2411 As String = "Col2411"
    Public Const cCol2412 As String = "Col2412"
    Public Const cCol2413 As String = "Col2413"
    Public Const cCol2414 As String = "Col2414"
    Public Const cCol2415 As String = "Col2415"
    Public Const cCol2416 As String = "Col2416"
    Public Const cCol2417 As String = "Col2417"
    Public Const cCol2418 As String = "Col2418"
    Public Const cCol2419 As String = "Col2419"
    Public Const cCol2420 As String = "Col2420"
    Public Const cCol2421 As String = "Col2421"
End Class

''' <summary>
''' Parameter names of the debt header (Tb32) as the HazineSafar access class names them.
''' </summary>
Public Class ClsTbBedehiKosorData
    Public Const StrID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
End Class

''' <summary>
''' Number of the Pajohesh decree table pair that HokmRowHamahangsView reads
''' (HokmHamahangs{SelectedDataBase}, falling back to HokmHamahangs{SelectedDataBase + 1}).
''' </summary>
Public Class DataBaseBridge
    Public Shared SelectedDataBase As Integer = 1
End Class
