Option Strict On
Option Explicit On

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class global_asax
        Inherits Global.System.Web.HttpApplication
    End Class
End Namespace
