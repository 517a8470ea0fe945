Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyPersonnel

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' With EmitDefaultValue:=False a UserID of 0 is not written and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UserID", EmitDefaultValue:=False)>
        Private m_UserID As System.Int32
        ''' <summary>
        ''' Get and Set pass straight through with no range check, so a negative ID is sent as
        ''' given.
        ''' </summary>
        Public Property UserID() As System.Int32
            Get
                Return m_UserID
            End Get
            Set(value As System.Int32)
                m_UserID = value
            End Set
        End Property

        ''' <summary>
        ''' Serialised under the name ASR_or_Underwriter. A value of 0 is omitted like UserID, and
        ''' changing Name breaks existing clients.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ASR_or_Underwriter", EmitDefaultValue:=False)>
        Private m_ASR_or_Underwriter As System.Int32
        ''' <summary>
        ''' The property name matches the wire name, but the field's name does not have to. Only the
        ''' Name argument on the field's DataMember decides the element.
        ''' </summary>
        Public Property ASR_or_Underwriter() As System.Int32
            Get
                Return m_ASR_or_Underwriter
            End Get
            Set(value As System.Int32)
                m_ASR_or_Underwriter = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The KnownType entries let the serializer resolve AgencyEftListItem and AgencyPersonnel when
    ''' either appears under a more general declared type. AgencyPersonnel is also the collection's
    ''' element type.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(), _
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Policy.Agency.AgencyEftListItem)), _
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Policy.Agency.AgencyPersonnel))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' There is no initializer and the getter does not create a collection. This is Nothing
        ''' when the response carries no element, so callers must check.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="AgencyPersonnelCollection", EmitDefaultValue:=False)> _
        Private m_AgencyPersonnelCollection As InsCollection(Of Common.Objects.Policy.Agency.AgencyPersonnel)
        ''' <summary>
        ''' Assigning Nothing removes the element from the response. An empty collection is not the
        ''' default value, so it is still written, and the receiver can tell empty from absent.
        ''' </summary>
        Public Property AgencyPersonnelCollection As InsCollection(Of Common.Objects.Policy.Agency.AgencyPersonnel)
            Get
                Return m_AgencyPersonnelCollection
            End Get
            Set(value As InsCollection(Of Common.Objects.Policy.Agency.AgencyPersonnel))
                m_AgencyPersonnelCollection = value
            End Set
        End Property
        ''' <summary>
        ''' The serializer calls this before writing the object. It must take exactly one
        ''' StreamingContext argument, and Friend access is enough for the serializer to find it.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub
        ''' <summary>
        ''' Runs after the object has been written, under the same signature rule as the method
        ''' above.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' Runs once all members have been read. With an empty body, an absent
        ''' AgencyPersonnelCollection is still Nothing at this point and is not replaced with an
        ''' empty one.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' The wrapper text LoadAgencyPersonnel.Request must be the same on client and service.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadAgencyPersonnel.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadAgencyPersonnel.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
