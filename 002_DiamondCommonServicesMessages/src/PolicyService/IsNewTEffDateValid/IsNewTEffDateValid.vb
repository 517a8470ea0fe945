' Defines the request and response messages for checking a new transaction effective date against
' a policy image. The request sends the policy id, the image number, separate date and time values
' and a DiamondValidation object under the Errors member. The reply returns a Success flag and a
' PolicyImageNum. Request and Response attach these data classes to the IsNewTEffDateValid wrapper
' names, and every member is omitted from the payload when it holds its type's default.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Catalogs
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Types
Imports Diamond.Common.Services.Params

Namespace PolicyService.IsNewTEffDateValid
    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits Global.Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' PolicyId and PolicyImageNum are omitted when 0, and the receiver reads 0 for either
        ''' missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyId", EmitDefaultValue:=false)>
        Private m_PolicyId As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyImageNum", EmitDefaultValue:=false)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' The date and the time travel as two separate Date members; each is omitted when it
        ''' equals Date.MinValue, so an unset time arrives as Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="TransactionEffectiveDate", EmitDefaultValue:=false)>
        Private m_TransactionEffectiveDate As Date

        <System.Runtime.Serialization.DataMemberAttribute(Name:="TransactionEffectiveTime", EmitDefaultValue:=false)>
        Private m_TransactionEffectiveTime As Date

        ''' <summary>
        ''' The validation object is sent inside the request and omitted when Nothing, so a receiver
        ''' that reads Errors may get Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Errors", EmitDefaultValue:=false)>
        Private m_Errors As Global.Diamond.Common.Objects.DiamondValidation

        ''' <summary>
        ''' Overloads on these properties means that a base member with the same name and signature,
        ''' if one exists, is shadowed rather than overridden.
        ''' </summary>
        Public Overloads Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        Public Overloads Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        Public Overloads Property TransactionEffectiveDate() As Date
            Get
                Return Me.m_TransactionEffectiveDate
            End Get
            Set(ByVal value As Date)
                Me.m_TransactionEffectiveDate = value
            End Set
        End Property

        Public Overloads Property TransactionEffectiveTime() As Date
            Get
                Return Me.m_TransactionEffectiveTime
            End Get
            Set(ByVal value As Date)
                Me.m_TransactionEffectiveTime = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored reference as is, and no object is created when the field
        ''' is Nothing.
        ''' </summary>
        Public Overloads Property Errors() As Global.Diamond.Common.Objects.DiamondValidation
            Get
                Return Me.m_Errors
            End Get
            Set(ByVal value As Global.Diamond.Common.Objects.DiamondValidation)
                Me.m_Errors = value
            End Set
        End Property
    End Class

    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class ResponseData
        Inherits Global.Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' False is not emitted, so a missing Success element deserializes to False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=false)>
        Private m_Success As Boolean

        ''' <summary>
        ''' An image number of 0 in the reply is omitted and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyImageNum", EmitDefaultValue:=false)>
        Private m_PolicyImageNum As Integer

        Public Overloads Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        Public Overloads Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="IsNewTEffDateValid.Request")>
    Public Class Request
        Inherits Global.Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="IsNewTEffDateValid.Response")>
    Public Class Response
        Inherits Global.Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class
End Namespace
