Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace faximoAPIFS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.faximo.ne.jp")>  _
    Partial Public Class SendResponse
        
        Private idxcntField As String
        
        Private subidxcntField As String
        
        Private accepttimeField As Date
        
        Private resultField As Byte
        
        '''<remarks/>
        Public Property idxcnt() As String
            Get
                Return Me.idxcntField
            End Get
            Set
                Me.idxcntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subidxcnt() As String
            Get
                Return Me.subidxcntField
            End Get
            Set
                Me.subidxcntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property accepttime() As Date
            Get
                Return Me.accepttimeField
            End Get
            Set
                Me.accepttimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property result() As Byte
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
    End Class
End Namespace
