Partial Class FrmLicenseKey
    Inherits System.Windows.Forms.Form


    Friend WithEvents BtnDescryptAscWBlogixLicense1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscDravalioLicense1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWDravalioLicense1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntExportTextFileModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntBlogskyModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscBlogSkyModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscBlogSkyModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntBlogskyModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWBlogSkyModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWBlogSkyModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntBlogixModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscBlogixModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWBlogixModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscBlogixModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWBlogixModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntBlogskyLicense1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntBlogixLicense1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntDravalioLicense1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntBlogixModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntDravalioModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntDravalioModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscDravalioModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWDravalioModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscDravalioModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWDravalioModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntExportTextFileLicense1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntExportTextFileModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscKgsoftirLicense1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWKgsoftirLicense1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntKgsoftirModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscKgsoftirModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscKgsoftirModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWKgsoftirModiran As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDescryptAscWKgsoftirModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntKgsoftirModiran1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntKgsoftirLicense1 As Janus.Windows.UI.CommandBars.UICommand
End Class
