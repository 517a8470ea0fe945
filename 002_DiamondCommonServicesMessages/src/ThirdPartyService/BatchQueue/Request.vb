' Carries the data for a BatchQueue call: RequestData holds a policy image, a product type and two
' integer numbers, and ResponseData adds no members of its own. Request and Response wrap each
' data class in a message contract named for the operation. Every data member uses
' EmitDefaultValue:=False, so the serializer writes only values that differ from their type
' default. A receiver rebuilds any omitted value as Nothing, zero or the enum's zero value.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.BatchQueue
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' Written only when not Nothing, so a request sent without an image reaches the service
        ''' with Image as Nothing.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Diamond.Common.Objects.Policy.Image

        ''' <summary>
        ''' The ProductType member whose underlying value is 0 is never written, and the receiver
        ''' reads that same zero value back, so the two cases look alike.
        ''' </summary>
        <DataMember(Name:="ProductType", EmitDefaultValue:=False)>
        Private m_ProductType As Diamond.Common.Enums.ThirdParty.ChoicePoint.ProductType

        ''' <summary>
        ''' A DriverNum of 0 is left out of the message, and the receiver still reads 0 because an
        ''' omitted Integer deserializes to its default.
        ''' </summary>
        <DataMember(Name:="DriverNum", EmitDefaultValue:=False)>
        Private m_DriverNum As Integer

        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Private m_PackagePartNum As Integer

#End Region
#Region " Public Properties "

        Public Property Image() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(value As Diamond.Common.Objects.Policy.Image)
                m_Image = value
            End Set
        End Property

        Public Property ProductType() As Diamond.Common.Enums.ThirdParty.ChoicePoint.ProductType
            Get
                Return m_ProductType
            End Get
            Set(value As Diamond.Common.Enums.ThirdParty.ChoicePoint.ProductType)
                m_ProductType = value
            End Set
        End Property

        Public Property DriverNum() As Integer
            Get
                Return m_DriverNum
            End Get
            Set(value As Integer)
                m_DriverNum = value
            End Set
        End Property

        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                m_PackagePartNum = value
            End Set
        End Property

#End Region
#Region " Constructors "
#End Region
#Region " Public Properties "
#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    ''' <summary>
    ''' Holds only what ResponseDataBase provides, which gives Response a concrete type argument for
    ''' this operation.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "
#End Region
#Region " Constructors "
#End Region
#Region " Public Properties "
#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    ''' <summary>
    ''' WrapperName fixes the element that wraps the message body as BatchQueue.Request, and both
    ''' sides of the call must agree on that wire name.
    ''' </summary>
    <MessageContract(WrapperName:="BatchQueue.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="BatchQueue.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
