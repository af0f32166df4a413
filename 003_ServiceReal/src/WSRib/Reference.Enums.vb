' Declares CDCAccountEnumType and a handler signature for events carrying
' getRIBCompletedEventArgs. Without XmlEnum attributes, the members serialize under their exact,
' case-sensitive names, office and DCN, in the given namespace.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSRib

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/notariat/v1.0")>  _
    Public Enum CDCAccountEnumType

        office

        DCN
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getRIBCompletedEventHandler(ByVal sender As Object, ByVal e As getRIBCompletedEventArgs)


End Namespace
