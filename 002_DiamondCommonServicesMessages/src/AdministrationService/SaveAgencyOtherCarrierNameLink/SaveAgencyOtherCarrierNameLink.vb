' Messages for saving an agency's other-carrier name link. The request carries one
' AgencyOtherCarrierNameLink object, and the response returns a Boolean saying whether it was
' saved. The wrappers use the "SaveAgencyOtherCarrierNameLink" element names.
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveAgencyOtherCarrierNameLink

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"
        <System.Runtime.Serialization.DataMember(Name:="OtherCarrier", EmitDefaultValue:=False)>
        Private m_OtherCarrier As AgencyOtherCarrierNameLink
        Public Property OtherCarrier As AgencyOtherCarrierNameLink
            Get
                Return Me.m_OtherCarrier
            End Get
            Set(ByVal value As AgencyOtherCarrierNameLink)
                Me.m_OtherCarrier = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Gives callers a ready link object to fill in, so OtherCarrier is not Nothing after
        ''' construction. The data contract serializer does not call this constructor when reading.
        ''' On the service side the field holds only what arrived in the message, or Nothing if it
        ''' was omitted.
        ''' </summary>
        Public Sub New()
            Me.m_OtherCarrier = New AgencyOtherCarrierNameLink()
        End Sub

    End Class


    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' The wire element shares the operation's name. A False result is not written and reads as
        ''' False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SaveAgencyOtherCarrierNameLink", EmitDefaultValue:=False)>
        Private m_SaveAgencyOtherCarrierNameLink As Boolean

        Public Property SaveAgencyOtherCarrierNameLink As Boolean
            Get
                Return Me.m_SaveAgencyOtherCarrierNameLink
            End Get
            Set(ByVal value As Boolean)
                Me.m_SaveAgencyOtherCarrierNameLink = value
            End Set
        End Property

#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyOtherCarrierNameLink.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors"
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyOtherCarrierNameLink.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors"
#End Region

    End Class

End Namespace
