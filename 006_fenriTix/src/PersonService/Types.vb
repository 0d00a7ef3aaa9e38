Namespace PersonService

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class InsertResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetPersonRolesResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetPersonsByUserTypeResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetZonesResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CanModifyResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCompanyNamesResult
    End Class

    ''' <summary>
    ''' GdprPersonReportData follows the same rule, and its XML type name is this exact casing.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GdprPersonReportData
    End Class
End Namespace
