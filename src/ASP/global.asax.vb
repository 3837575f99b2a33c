Namespace ASP
    ''' <summary>
    ''' The site's application class, mapped to /global.asax by global.compiled.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
