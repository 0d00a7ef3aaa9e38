Namespace talveVio
Partial Public Class obriLia
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
End Class

End Namespace
