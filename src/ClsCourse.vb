''' <summary>
''' Course codes of the Pajohesh personnel records (Course column), grouped by
''' ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView into ClsTbInputDetailCourse_MatchByHokmCodeView.Selection.
''' </summary>
Public Class ClsCourse
    Public Enum _Course
        OstadPaye = 1
        UniversityT
        Zabet_TMSB
        Marakez_Amozesh
        Farmandehi
        Serbazi_RanandegiSBF
        Ranandegi_T12_
        DipolmV
        Fogh_DipolmBorokrat
        SayerMadarek
        Zabet_Shahrbani
        Fogh_TMSB
        Ostvar
        Mirza
        Ofitzar
        BarnameNevisY2
        MoshavereY1
        ZamR
        CheatTashkiliT
        MoteferkeSazmani
        Karshenas_PayeB
        KarshenasAMali_BarAvordh
        MoavenModir
        HeyatMoshavereMali_MoshavereMali
        NazerMali
    End Enum
End Class

''' <summary>
''' Course category of an input decree row; the values are those of ClsGlobal._Course.
''' </summary>
Public Class ClsTbInputDetailCourse_MatchByHokmCodeView
    Public Enum Selection
        _Course_Ranandegi = 1
        _Course_HokmatGhaei = 2
        _Course_Other = 3
    End Enum
End Class
