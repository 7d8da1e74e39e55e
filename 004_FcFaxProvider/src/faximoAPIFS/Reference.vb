' Defines the XML shapes exchanged with a SOAP service in the urn:faximoAPI namespace, together
' with the completion types for its asynchronous calls. Most classes are plain property bags.
' XmlSerializer walks their public read/write properties and writes each one as a child element
' named after the property, and it fills new instances the same way when a reply is read.
' FAXSendListRequest wraps a SendListSearchCondition, and SendData nests Attachment items.
' FAXSendResponse, FAXSendListResponse and FAXSendDetailResponse are result types, handed out by
' the matching CompletedEventArgs classes once a call ends. procstr travels in the SOAP header
' rather than the body.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace faximoAPIFS
    
    ''' <summary>
    ''' These attributes repeat on every data class. Serializable allows runtime serialization, and
    ''' DebuggerStepThrough makes the debugger step over the trivial accessors. DesignerCategory
    ''' "code" keeps designers from opening the class, and XmlType places the type in urn:faximoAPI.
    ''' Changing that namespace string on one class but not the others would put its elements in a
    ''' different namespace from its siblings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class ReSendData
        
        ''' <summary>
        ''' Backing field for idxcnt. The same idxcnt/subidxcnt string pair appears in SendDetail,
        ''' SendResultList and IdxList, so values taken from a list or detail reply can be copied
        ''' here without conversion. Because it is kept as a String, leading zeros or non-digit
        ''' characters survive the round trip.
        ''' </summary>
        Private idxcntField As String
        
        Private subidxcntField As String
        
        Private resendtoField As String
        
        ''' <summary>
        ''' With no XmlElement attribute, the element name is exactly the property name, case
        ''' included, so renaming this property changes what goes over the wire.
        ''' </summary>
        Public Property idxcnt() As String
            Get
                Return Me.idxcntField
            End Get
            Set
                Me.idxcntField = value
            End Set
        End Property
        
        Public Property subidxcnt() As String
            Get
                Return Me.subidxcntField
            End Get
            Set
                Me.subidxcntField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a single string, unlike SendData.sendto, which is an array written as repeated
        ''' elements.
        ''' </summary>
        Public Property resendto() As String
            Get
                Return Me.resendtoField
            End Get
            Set
                Me.resendtoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the same per-item fields as SendResultList in the same order, plus sendpicture, the
    ''' only binary field in either type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class SendDetail
        
        Private idxcntField As String
        
        Private subidxcntField As String
        
        Private userkeyField As String
        
        ''' <summary>
        ''' Date is a value type with no Specified companion, so it is always written. When a reply
        ''' omits the element, the field keeps its default (midnight on 1 January of year 1) rather
        ''' than Nothing.
        ''' </summary>
        Private senddateField As Date
        
        Private sendtoField As String
        
        Private tsidField As String
        
        ''' <summary>
        ''' Also has no Specified flag, so it is always sent. An absent element reads back as 0, so
        ''' a real 0 cannot be told apart from a missing value.
        ''' </summary>
        Private retrynumField As Integer
        
        Private resaddressField As String
        
        Private subjectField As String
        
        Private pagenumField As Integer
        
        Private statusField As String
        
        Private statusdetailField As String
        
        ''' <summary>
        ''' Raw bytes held fully in memory; no stream is involved.
        ''' </summary>
        Private sendpictureField() As Byte
        
        Public Property idxcnt() As String
            Get
                Return Me.idxcntField
            End Get
            Set
                Me.idxcntField = value
            End Set
        End Property
        
        Public Property subidxcnt() As String
            Get
                Return Me.subidxcntField
            End Get
            Set
                Me.subidxcntField = value
            End Set
        End Property
        
        Public Property userkey() As String
            Get
                Return Me.userkeyField
            End Get
            Set
                Me.userkeyField = value
            End Set
        End Property
        
        Public Property senddate() As Date
            Get
                Return Me.senddateField
            End Get
            Set
                Me.senddateField = value
            End Set
        End Property
        
        Public Property sendto() As String
            Get
                Return Me.sendtoField
            End Get
            Set
                Me.sendtoField = value
            End Set
        End Property
        
        Public Property tsid() As String
            Get
                Return Me.tsidField
            End Get
            Set
                Me.tsidField = value
            End Set
        End Property
        
        Public Property retrynum() As Integer
            Get
                Return Me.retrynumField
            End Get
            Set
                Me.retrynumField = value
            End Set
        End Property
        
        Public Property resaddress() As String
            Get
                Return Me.resaddressField
            End Get
            Set
                Me.resaddressField = value
            End Set
        End Property
        
        Public Property subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
            End Set
        End Property
        
        Public Property pagenum() As Integer
            Get
                Return Me.pagenumField
            End Get
            Set
                Me.pagenumField = value
            End Set
        End Property
        
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property statusdetail() As String
            Get
                Return Me.statusdetailField
            End Get
            Set
                Me.statusdetailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataType base64Binary makes XmlSerializer write the bytes as base64 text inside a single
        ''' sendpicture element. Every 3 bytes become 4 characters, so a 30,000-byte image travels
        ''' as 40,000 characters. A Nothing array leaves the element out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property sendpicture() As Byte()
            Get
                Return Me.sendpictureField
            End Get
            Set
                Me.sendpictureField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A reply holding a result string and any number of SendDetail items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class FAXSendDetailResponse
        
        Private resultField As String
        
        Private sendDetailField() As SendDetail
        
        Public Property result() As String
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Naming the element on an array property flattens it: each item becomes a sibling
        ''' SendDetail element directly under the response, with no wrapper element. When a reply
        ''' has no such elements, callers should check for Nothing as well as an empty array before
        ''' looping.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("SendDetail")>  _
        Public Property SendDetail() As SendDetail()
            Get
                Return Me.sendDetailField
            End Get
            Set
                Me.sendDetailField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Only the idxcnt/subidxcnt pair, using the same element names as the other types that carry
    ''' it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class IdxList
        
        Private idxcntField As String
        
        Private subidxcntField As String
        
        Public Property idxcnt() As String
            Get
                Return Me.idxcntField
            End Get
            Set
                Me.idxcntField = value
            End Set
        End Property
        
        Public Property subidxcnt() As String
            Get
                Return Me.subidxcntField
            End Get
            Set
                Me.subidxcntField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same fields as SendDetail except sendpicture, so the items of a list reply carry no image
    ''' bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class SendResultList
        
        Private idxcntField As String
        
        Private subidxcntField As String
        
        Private userkeyField As String
        
        ''' <summary>
        ''' Same value-type behaviour as SendDetail.senddate: always written, and left at its
        ''' default when the element is absent.
        ''' </summary>
        Private senddateField As Date
        
        Private sendtoField As String
        
        Private tsidField As String
        
        Private retrynumField As Integer
        
        Private resaddressField As String
        
        Private subjectField As String
        
        Private pagenumField As Integer
        
        Private statusField As String
        
        Private statusdetailField As String
        
        Public Property idxcnt() As String
            Get
                Return Me.idxcntField
            End Get
            Set
                Me.idxcntField = value
            End Set
        End Property
        
        Public Property subidxcnt() As String
            Get
                Return Me.subidxcntField
            End Get
            Set
                Me.subidxcntField = value
            End Set
        End Property
        
        Public Property userkey() As String
            Get
                Return Me.userkeyField
            End Get
            Set
                Me.userkeyField = value
            End Set
        End Property
        
        Public Property senddate() As Date
            Get
                Return Me.senddateField
            End Get
            Set
                Me.senddateField = value
            End Set
        End Property
        
        Public Property sendto() As String
            Get
                Return Me.sendtoField
            End Get
            Set
                Me.sendtoField = value
            End Set
        End Property
        
        Public Property tsid() As String
            Get
                Return Me.tsidField
            End Get
            Set
                Me.tsidField = value
            End Set
        End Property
        
        Public Property retrynum() As Integer
            Get
                Return Me.retrynumField
            End Get
            Set
                Me.retrynumField = value
            End Set
        End Property
        
        Public Property resaddress() As String
            Get
                Return Me.resaddressField
            End Get
            Set
                Me.resaddressField = value
            End Set
        End Property
        
        Public Property subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
            End Set
        End Property
        
        Public Property pagenum() As Integer
            Get
                Return Me.pagenumField
            End Get
            Set
                Me.pagenumField = value
            End Set
        End Property
        
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property statusdetail() As String
            Get
                Return Me.statusdetailField
            End Get
            Set
                Me.statusdetailField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a result string, a count, and a flattened run of SendResultList elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class FAXSendListResponse
        
        Private resultField As String
        
        ''' <summary>
        ''' count and SendResultList are filled independently from separate elements, and nothing
        ''' here ties count to SendResultList.Length. Loops should therefore be bounded by the array
        ''' itself, which may also be Nothing.
        ''' </summary>
        Private countField As Integer
        
        Private sendResultListField() As SendResultList
        
        Public Property result() As String
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        Public Property count() As Integer
            Get
                Return Me.countField
            End Get
            Set
                Me.countField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flattened like SendDetail in FAXSendDetailResponse: items appear as repeated
        ''' SendResultList siblings with no wrapping element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("SendResultList")>  _
        Public Property SendResultList() As SendResultList()
            Get
                Return Me.sendResultListField
            End Get
            Set
                Me.sendResultListField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Search filter whose value-type members (from, to, accepttype, maximumresponse) each pair
    ''' with a Boolean Specified property. XmlSerializer writes such an element only when its flag
    ''' is True, and it sets the flag to True when it reads one. The string members need no flag,
    ''' because a Nothing string is simply left out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class SendListSearchCondition
        
        Private fromField As Date
        
        ''' <summary>
        ''' Must be True for from to be written. Setting from alone sends no lower bound at all.
        ''' </summary>
        Private fromFieldSpecified As Boolean
        
        Private toField As Date
        
        Private toFieldSpecified As Boolean
        
        Private sendtoField As String
        
        Private userkeyField As String
        
        Private accepttypeField As Integer
        
        Private accepttypeFieldSpecified As Boolean
        
        Private subjectField As String
        
        Private idxcntField As String
        
        Private statusField As String
        
        Private statusdetailField As String
        
        Private maximumresponseField As Integer
        
        Private maximumresponseFieldSpecified As Boolean
        
        Public Property from() As Date
            Get
                Return Me.fromField
            End Get
            Set
                Me.fromField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer still pairs it with from
        ''' through the name pattern fromSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property fromSpecified() As Boolean
            Get
                Return Me.fromFieldSpecified
            End Get
            Set
                Me.fromFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets escape the VB keyword To; the element is still named to.
        ''' </summary>
        Public Property [to]() As Date
            Get
                Return Me.toField
            End Get
            Set
                Me.toField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pairs with to by name. As with fromSpecified, leaving it False sends no upper bound.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property [toSpecified]() As Boolean
            Get
                Return Me.toFieldSpecified
            End Get
            Set
                Me.toFieldSpecified = value
            End Set
        End Property
        
        Public Property sendto() As String
            Get
                Return Me.sendtoField
            End Get
            Set
                Me.sendtoField = value
            End Set
        End Property
        
        Public Property userkey() As String
            Get
                Return Me.userkeyField
            End Get
            Set
                Me.userkeyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer filter that is sent only when accepttypeSpecified is True. Otherwise its value,
        ''' 0 by default, never reaches the service.
        ''' </summary>
        Public Property accepttype() As Integer
            Get
                Return Me.accepttypeField
            End Get
            Set
                Me.accepttypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property [accepttypeSpecified]() As Boolean
            Get
                Return Me.accepttypeFieldSpecified
            End Get
            Set
                Me.accepttypeFieldSpecified = value
            End Set
        End Property
        
        Public Property subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
            End Set
        End Property
        
        Public Property idxcnt() As String
            Get
                Return Me.idxcntField
            End Get
            Set
                Me.idxcntField = value
            End Set
        End Property
        
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property statusdetail() As String
            Get
                Return Me.statusdetailField
            End Get
            Set
                Me.statusdetailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as the other optional filters: a value here is dropped on output unless
        ''' maximumresponseSpecified is also set to True.
        ''' </summary>
        Public Property maximumresponse() As Integer
            Get
                Return Me.maximumresponseField
            End Get
            Set
                Me.maximumresponseField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property [maximumresponseSpecified]() As Boolean
            Get
                Return Me.maximumresponseFieldSpecified
            End Get
            Set
                Me.maximumresponseFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper whose single child element is SendListSearchCondition. If that property is left as
    ''' Nothing, the element is omitted and no condition is sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class FAXSendListRequest
        
        Private sendListSearchConditionField As SendListSearchCondition
        
        Public Property SendListSearchCondition() As SendListSearchCondition
            Get
                Return Me.sendListSearchConditionField
            End Get
            Set
                Me.sendListSearchConditionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A reply holding a result string and a flattened run of SendDataResponse elements, one array
    ''' item per element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class FAXSendResponse
        
        Private resultField As String
        
        Private sendDataResponseField() As SendDataResponse
        
        Public Property result() As String
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("SendDataResponse")>  _
        Public Property SendDataResponse() As SendDataResponse()
            Get
                Return Me.sendDataResponseField
            End Get
            Set
                Me.sendDataResponseField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a name string with its content bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class Attachment
        
        Private attachmentnameField As String
        
        Private attachmentdataField() As Byte
        
        Public Property attachmentname() As String
            Get
                Return Me.attachmentnameField
            End Get
            Set
                Me.attachmentnameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as base64 text, like SendDetail.sendpicture. A 300,000-byte attachment becomes a
        ''' 400,000-character element, and the whole array must be in memory before serialization
        ''' starts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property attachmentdata() As Byte()
            Get
                Return Me.attachmentdataField
            End Get
            Set
                Me.attachmentdataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Combines a sendto string array, several single strings, an optional retrynum and an array of
    ''' Attachment items into one element set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI")>  _
    Public Class SendData
        
        Private sendtoField() As String
        
        Private userkeyField As String
        
        Private tsidField As String
        
        Private headerinfoField As String
        
        Private retrynumField As Integer
        
        Private retrynumFieldSpecified As Boolean
        
        Private resaddressField As String
        
        Private subjectField As String
        
        Private bodyField As String
        
        Private attachmentField() As Attachment
        
        ''' <summary>
        ''' Flattened: an array of three strings is written as three sibling sendto elements. A
        ''' Nothing or empty array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("sendto")>  _
        Public Property sendto() As String()
            Get
                Return Me.sendtoField
            End Get
            Set
                Me.sendtoField = value
            End Set
        End Property
        
        Public Property userkey() As String
            Get
                Return Me.userkeyField
            End Get
            Set
                Me.userkeyField = value
            End Set
        End Property
        
        Public Property tsid() As String
            Get
                Return Me.tsidField
            End Get
            Set
                Me.tsidField = value
            End Set
        End Property
        
        Public Property headerinfo() As String
            Get
                Return Me.headerinfoField
            End Get
            Set
                Me.headerinfoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike retrynum in SendDetail and SendResultList, this one is optional. It is written
        ''' only when retrynumSpecified is True, so assigning 3 here without setting the flag sends
        ''' no retrynum element.
        ''' </summary>
        Public Property retrynum() As Integer
            Get
                Return Me.retrynumField
            End Get
            Set
                Me.retrynumField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML, and XmlSerializer matches it to retrynum
        ''' through the Specified suffix.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property retrynumSpecified() As Boolean
            Get
                Return Me.retrynumFieldSpecified
            End Get
            Set
                Me.retrynumFieldSpecified = value
            End Set
        End Property
        
        Public Property resaddress() As String
            Get
                Return Me.resaddressField
            End Get
            Set
                Me.resaddressField = value
            End Set
        End Property
        
        Public Property subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
            End Set
        End Property
        
        Public Property body() As String
            Get
                Return Me.bodyField
            End Get
            Set
                Me.bodyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each Attachment becomes its own sibling Attachment element holding attachmentname and
        ''' attachmentdata.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Attachment")>  _
        Public Property Attachment() As Attachment()
            Get
                Return Me.attachmentField
            End Get
            Set
                Me.attachmentField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A SOAP header type: inheriting SoapHeader lets a web-service client proxy carry it in the
    ''' message header. XmlRoot names its element processkey in urn:faximoAPI, whatever the class is
    ''' called. IsNullable false means no xsi:nil form is written for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:faximoAPI"),  _
     System.Xml.Serialization.XmlRootAttribute("processkey", [Namespace]:="urn:faximoAPI", IsNullable:=false)>  _
    Public Class procstr
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Holds the header's text content rather than child elements.
        ''' </summary>
        Private textField() As String
        
        ''' <summary>
        ''' XmlText on a string array writes the items back-to-back as the element's text with no
        ''' separator, so the items ab and cd are sent as abcd. A one-item array avoids having to
        ''' split the text again.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Text() As String()
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data passed to doSendRequestCompletedEventHandler. It keeps the raw result array
    ''' of one asynchronous call and exposes the first item typed as FAXSendResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class doSendRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The whole result array of the call; only index 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code in this assembly creates these objects. The base class
        ''' keeps exception, cancelled and userState, and userState lets a caller match a completion
        ''' to the call that started it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference as passed; the array is not copied.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result first calls RaiseExceptionIfNecessary. That call throws
        ''' InvalidOperationException if the call was cancelled, or a TargetInvocationException
        ''' wrapping Error if it failed, so only a successful call reaches the cast.
        ''' </summary>
        Public ReadOnly Property Result() As FAXSendResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' CType throws InvalidCastException if results(0) holds another type, while a
                ' Nothing item simply yields Nothing. An empty results array would throw
                ' IndexOutOfRangeException here.
                Return CType(Me.results(0),FAXSendResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as doSendRequestCompletedEventArgs, typed for a FAXSendListResponse result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getSendListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Check Error and Cancelled before reading this, or be ready for the exception that
        ''' RaiseExceptionIfNecessary throws.
        ''' </summary>
        Public ReadOnly Property Result() As FAXSendListResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FAXSendListResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern, typed for a FAXSendDetailResponse result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getSendDetailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As FAXSendDetailResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FAXSendDetailResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern, typed for a FAXReSendResponse result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class doReSendRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As FAXReSendResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FAXReSendResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each of the four delegates takes the sender and its own event-args type. A handler written
    ''' for one operation therefore cannot be attached where another operation's args are expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub doReSendRequestCompletedEventHandler(ByVal sender As Object, ByVal e As doReSendRequestCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub doSendRequestCompletedEventHandler(ByVal sender As Object, ByVal e As doSendRequestCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getSendDetailCompletedEventHandler(ByVal sender As Object, ByVal e As getSendDetailCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getSendListCompletedEventHandler(ByVal sender As Object, ByVal e As getSendListCompletedEventArgs)
End Namespace
