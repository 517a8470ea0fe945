Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.InteractiveRequest

#Region " Request "

    ''' <summary>
    ''' Serialization goes through the private fields marked DataMember, not through the properties,
    ''' and each field sets its wire name explicitly, so renaming a field or property does not
    ''' change the message.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' DriverNum starts at 1 only for objects built in code. Deserialization does not call
        ''' constructors, so on the receiving side the value comes from the message alone.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            DriverNum = 1
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue False, an Image of Nothing is left out of the message, and the
        ''' receiver reads Nothing.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)> Private m_Image As Objects.Policy.Image
        Public Property Image As Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(value As Objects.Policy.Image)
                m_Image = Value
            End Set
        End Property

        ''' <summary>
        ''' An enum value equal to the type's default (underlying value 0) is omitted, and a missing
        ''' element deserializes back to that same value.
        ''' </summary>
        <DataMember(Name:="ProductType", EmitDefaultValue:=False)> Private m_ProductType As Enums.ThirdParty.ChoicePoint.ProductType
        Public Property ProductType As Enums.ThirdParty.ChoicePoint.ProductType
            Get
                Return m_ProductType
            End Get
            Set(value As Enums.ThirdParty.ChoicePoint.ProductType)
                m_ProductType = Value
            End Set
        End Property

        ''' <summary>
        ''' A False SaveRequest is not written, and a missing element reads back as False, so both
        ''' sides end up with the same value.
        ''' </summary>
        <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)> Private m_SaveRequest As Boolean
        Public Property SaveRequest As Boolean
            Get
                Return m_SaveRequest
            End Get
            Set(value As Boolean)
                m_SaveRequest = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other members this one is always written, so a DriverNum of 0 reaches the
        ''' service as 0. If the element is missing, the field stays at 0, not 1.
        ''' </summary>
        <DataMember(Name:="DriverNum", EmitDefaultValue:=True)> Private m_DriverNum As Integer
        Public Property DriverNum As Integer
            Get
                Return m_DriverNum
            End Get
            Set(value As Integer)
                m_DriverNum = Value
            End Set
        End Property

        ''' <summary>
        ''' A PackagePartNum of 0 is omitted and reads back as 0, unlike DriverNum, whose 0 is
        ''' always written.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Private m_PackagePartNum As Integer
        Public Property PackagePartNum As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                m_PackagePartNum = Value
            End Set
        End Property

        <DataMember(Name:="Account", EmitDefaultValue:=False)> Private m_Account As Diamond.Common.Objects.ThirdParty.ChoicePointAccount
        Public Property Account As Diamond.Common.Objects.ThirdParty.ChoicePointAccount
            Get
                Return m_Account
            End Get
            Set(value As Diamond.Common.Objects.ThirdParty.ChoicePointAccount)
                m_Account = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name sets the element that encloses the message body, and it must match what the
    ''' receiving side expects for this operation; RequestData travels as the base class's generic
    ''' payload.
    ''' </summary>
    <MessageContract(WrapperName:="InteractiveRequest.Request")>
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of InteractiveRequest.RequestData)

    End Class

#End Region

#Region " Response "

    ''' <summary>
    ''' Adds no members to ResponseDataBase.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

    End Class

    ''' <summary>
    ''' The response wrapper is named in the same way as the request wrapper and carries a
    ''' ResponseData payload.
    ''' </summary>
    <MessageContract(WrapperName:="InteractiveRequest.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of InteractiveRequest.ResponseData)

    End Class

#End Region

End Namespace
