' Declares an XML-serialized account enumeration and a handler signature for events carrying
' getIbanCompletedEventArgs. AccountEnumType has no XmlEnum attributes, so office and client
' appear in XML as their member names.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSIban

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/notariat/v1.0")>  _
    Public Enum AccountEnumType

        office

        client
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getIbanCompletedEventHandler(ByVal sender As Object, ByVal e As getIbanCompletedEventArgs)


End Namespace
