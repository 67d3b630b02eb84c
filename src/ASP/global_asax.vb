Namespace ASP

''' <summary>
''' The application class of the site, mapped as its global.asax by bin/global.asax.compiled.
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class global_asax
    Inherits System.Web.HttpApplication
End Class
End Namespace
