' Client proxy for the fax service's four operations: sending, resending, listing and detailing
' sent faxes. Each operation puts the processkey and AttestationValue fields into the request as
' SOAP headers, so the caller sets both on the instance before calling. Invoke serializes the
' argument as a wrapped literal element and casts the first returned value to the typed response.
' The classes after the client are the header and response shapes that XmlSerializer reads and
' writes.
Namespace faximoAPIFS

    ''' <summary>
    ''' SOAP client of the fax service (document/literal, namespace urn:faximoAPI). The endpoint comes
    ''' from the setting FcFaxProvider_faximoAPIFS_faximoAPIService.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Web.Services.WebServiceBindingAttribute(Name:="faximoAPIBinding", [Namespace]:="urn:faximoAPI")>
    Public Class faximoAPIService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Named by the SoapHeader attribute on every method, so whatever this holds at call time
        ''' goes out as a header.
        ''' </summary>
        Public processkey As procstr

        ''' <summary>
        ''' Account header, sent with each of the four operations in the same way as processkey.
        ''' </summary>
        Public AttestationValue As Attestation

        Public Sub New()
            ' Read once here, so changing the setting later does not move an instance that already
            ' exists.
            Me.Url = Global.FcFaxProvider.My.MySettings.Default.FcFaxProvider_faximoAPIFS_faximoAPIService
        End Sub

        <System.Web.Services.Protocols.SoapHeaderAttribute("processkey"),
         System.Web.Services.Protocols.SoapHeaderAttribute("AttestationValue"),
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:faximoAPI#doSendRequest", RequestNamespace:="urn:faximoAPI", ResponseNamespace:="urn:faximoAPI", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function doSendRequest(<System.Xml.Serialization.XmlElementAttribute("SendData")> ByVal SendData() As SendData) As <System.Xml.Serialization.XmlElementAttribute("FAXSendResponse")> FAXSendResponse
            ' The array is wrapped in a one-item Object array, so the whole array is a single
            ' parameter, written as repeated SendData elements.
            Return CType(Me.Invoke("doSendRequest", New Object() {SendData})(0), FAXSendResponse)
        End Function

        <System.Web.Services.Protocols.SoapHeaderAttribute("processkey"),
         System.Web.Services.Protocols.SoapHeaderAttribute("AttestationValue"),
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:faximoAPI#doReSendRequest", RequestNamespace:="urn:faximoAPI", ResponseNamespace:="urn:faximoAPI", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function doReSendRequest(<System.Xml.Serialization.XmlElementAttribute("ReSendData")> ByVal ReSendData() As ReSendData) As <System.Xml.Serialization.XmlElementAttribute("FAXReSendResponse")> FAXReSendResponse
            ' Same call shape as doSendRequest; the response lists one SendDataResponse for each
            ' resend item.
            Return CType(Me.Invoke("doReSendRequest", New Object() {ReSendData})(0), FAXReSendResponse)
        End Function

        <System.Web.Services.Protocols.SoapHeaderAttribute("processkey"),
         System.Web.Services.Protocols.SoapHeaderAttribute("AttestationValue"),
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:faximoAPI#getSendList", RequestNamespace:="urn:faximoAPI", ResponseNamespace:="urn:faximoAPI", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function getSendList(ByVal FAXSendListRequest As FAXSendListRequest) As <System.Xml.Serialization.XmlElementAttribute("FAXSendListResponse")> FAXSendListResponse
            ' Unlike the other operations, this one takes a single request object rather than an
            ' array.
            Return CType(Me.Invoke("getSendList", New Object() {FAXSendListRequest})(0), FAXSendListResponse)
        End Function

        <System.Web.Services.Protocols.SoapHeaderAttribute("processkey"),
         System.Web.Services.Protocols.SoapHeaderAttribute("AttestationValue"),
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:faximoAPI#getSendDetail", RequestNamespace:="urn:faximoAPI", ResponseNamespace:="urn:faximoAPI", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function getSendDetail(<System.Xml.Serialization.XmlElementAttribute("IdxList")> ByVal IdxList() As IdxList) As <System.Xml.Serialization.XmlElementAttribute("FAXSendDetailResponse")> FAXSendDetailResponse
            ' Element 0 of Invoke's result is the deserialized FAXSendDetailResponse, cast to its
            ' type.
            Return CType(Me.Invoke("getSendDetail", New Object() {IdxList})(0), FAXSendDetailResponse)
        End Function
    End Class

    ''' <summary>SOAP header with the account of the fax service.</summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="urn:faximoAPI", IsNullable:=False)>
    Public Class Attestation
        Inherits System.Web.Services.Protocols.SoapHeader
        ''' <summary>
        ''' Serialized as an element in the urn:faximoAPI namespace, together with password.
        ''' </summary>
        Public Property userid As String
        Public Property password As String
    End Class

    ''' <summary>Acceptance of one send (or resend) request item.</summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>
    Public Class SendDataResponse
        Public Property idxcnt As String
        ''' <summary>
        ''' XmlSerializer reads this as an xs:dateTime, so text in any other form fails
        ''' deserialization.
        ''' </summary>
        Public Property accepttime As Date
        Public Property result As String
    End Class

    ''' <summary>
    ''' The top-level result of a resend call, with the acceptance of each item beside it.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>
    Public Class FAXReSendResponse
        Public Property result As String
        ''' <summary>
        ''' With XmlElement on the array, the items appear as repeated SendDataResponse elements
        ''' directly under the response, with no wrapping list element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("SendDataResponse")>
        Public Property SendDataResponse As SendDataResponse()
    End Class
End Namespace
