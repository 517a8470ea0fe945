' Message contracts for deleting a quote. RequestData identifies the policy and the image number
' and adds a LoadLastImage flag, and ResponseData returns a single policy Image. Request and
' Response wrap those bodies under the DeleteQuote.Request and DeleteQuote.Response element names.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer On

#End Region

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

#Region " DeleteQuote "

Namespace PolicyService.DeleteQuote

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' A zero image number is omitted because EmitDefaultValue is off, so the service receives
        ''' zero whether it was set to zero or never set.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' Only a True value is written; False is the default and leaves the element out.
        ''' </summary>
        <DataMember(Name:="LoadLastImage", EmitDefaultValue:=False)>
        Private m_LoadLastImage As Boolean
        Public Property LoadLastImage() As Boolean
            Get
                Return Me.m_LoadLastImage
            End Get
            Set(value As Boolean)
                Me.m_LoadLastImage = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Nothing is omitted rather than sent, so the caller must check for Nothing after the
        ''' call.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Image
        Public Property PolicyImage() As Image
            Get
                Return Me.m_PolicyImage
            End Get
            Set(value As Image)
                Me.m_PolicyImage = value
            End Set
        End Property

    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="DeleteQuote.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="DeleteQuote.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
