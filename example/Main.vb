''' <summary>
''' Stand-in for the ERP's menu program, doing its part and no more: it sets the session values
''' from App.config and opens the in-transit stock list.
''' </summary>
Module Main
    Sub Main()
        Dim settings = ConfigurationManager.AppSettings
        dsnCompType = settings("dsnCompType")
        dsnCompStr = settings("dsnCompStr")
        sCompName = settings("sCompName")
        sUserId = settings("sUserId")
        sAccess = settings("sAccess")
        sBranCode = settings("sBranCode")
        sYearTag = settings("sYearTag")
        sFormpara = settings("sFormpara")
        sMenudesc = settings("sMenudesc")
        sComponentPath = Application.StartupPath
        Application.Run(New ICVIEWINTSTK.ICViewINTSTK())
    End Sub
End Module
