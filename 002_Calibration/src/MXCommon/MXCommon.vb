Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MXCommon

    ''' <summary>
    ''' This is a SOAP client for the unit's MXCommon binding, sent in RPC style like the MX370x
    ''' client. It holds only the calls the programs make.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="MXCommon", [Namespace]:="http://tempuri.org/MXCommon.xsd")> _
    Public Class MXCommon
        Inherits SoapHttpClientProtocol

        ''' <summary>
        ''' The module type string, for example "MX3701-8-ABC", comes back as bytes.
        ''' </summary>
        <SoapRpcMethod("", RequestNamespace:="http://tempuri.org/MXCommon.xsd", ResponseNamespace:="http://tempuri.org/MXCommon.xsd")> _
        Public Function GetModuleType(ByRef pcModuleType() As Byte) As <SoapElement("iReturnValue")> Integer
            Dim results() As Object = Me.Invoke("GetModuleType", New Object(-1) {})
            pcModuleType = CType(results(1), Byte())
            Return CType(results(0), Integer)
        End Function

        ''' <summary>
        ''' The text of a system error number, as bytes.
        ''' </summary>
        <SoapRpcMethod("", RequestNamespace:="http://tempuri.org/MXCommon.xsd", ResponseNamespace:="http://tempuri.org/MXCommon.xsd")> _
        Public Function Strerror(ByVal iErrno As Integer, ByRef pcBuffer() As Byte) As <SoapElement("sResponse")> DefaultResponse
            Dim results() As Object = Me.Invoke("Strerror", New Object() {iErrno})
            pcBuffer = CType(results(1), Byte())
            Return CType(results(0), DefaultResponse)
        End Function
    End Class

    ''' <summary>
    ''' A nonzero iReturnValue of -1 means that syserrno holds the errno.
    ''' </summary>
    <SoapType([Namespace]:="http://tempuri.org/MXCommon.xsd")> _
    Public Class DefaultResponse
        Public iReturnValue As Integer
        Public syserrno As Integer
    End Class

End Namespace
