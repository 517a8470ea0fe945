' Defines the message pair for automatic renewal credit score ordering. RequestData carries one
' policy Image, and Request and Response wrap the data classes under fixed wrapper element names.
' ResponseData declares no members of its own, so the reply carries only what ResponseDataBase
' defines.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy


Namespace ThirdPartyService.AutomaticRenewalCreditScoreOrder

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "
        ''' <summary>
        ''' With EmitDefaultValue False, an image left as Nothing is dropped from the message
        ''' entirely rather than sent as an empty element.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Image

#End Region

#Region "Public Properties"
        Public Property Image() As Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Image)
                m_Image = value
            End Set
        End Property
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub
#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Constructors "
        Public Sub New()
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="AutomaticRenewalCreditScoreOrder.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
        End Sub

    End Class

    <MessageContract(WrapperName:="AutomaticRenewalCreditScoreOrder.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class

End Namespace
