' Holds the fields of a SOAP-encoded RecordManagerException as public members, which the XML
' serializer fills by name under the type mapping declared on the class.
Imports System.Xml.Serialization



<System.Xml.Serialization.SoapTypeAttribute("RecordManagerException", "http://util.engine.gre.ibm.com")>  _
Public Class RecordManagerException
    
    Public XML As String
    
    Public description As String
    
    Public errorKey As Integer
    
    Public exceptionType As Integer
    
    Public handledError As Boolean
    
    Public locale As Object
    
    Public localizedXML As String
    
    Public message As String
    
    Public realException As Object
    
    ''' <summary>
    ''' Self-typed, so causes can nest.
    ''' </summary>
    Public rootException As RecordManagerException
    
    Public source As String
    
    Public version As String
End Class
