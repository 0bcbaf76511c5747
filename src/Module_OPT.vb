''' <summary>
''' Program-wide fields holding a CDNBase application object and its ILogin session.
''' </summary>
Module Module_OPT
    Public JK_OPT_Application As CDNBase.Application
    Public JK_OPT_Login As CDNBase.ILogin
End Module
