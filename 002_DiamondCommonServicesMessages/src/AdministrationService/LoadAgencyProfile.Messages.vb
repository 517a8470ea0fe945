' Messages for loading the agency profiles of one agency. The request names the agency by
' AgencyId, and the response returns an InsCollection of AgencyProfile objects. Both are wrapped
' in the LoadAgencyProfile request and response envelopes.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService
Namespace LoadAgencyProfile

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An AgencyId of 0 is the Integer default, so it is omitted from the serialized request.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="AgencyProfiles", EmitDefaultValue:=False)>
        Private m_AgencyProfiles As InsCollection(Of AgencyProfile)

        Public Property AgencyProfiles As InsCollection(Of AgencyProfile)
            Get
                ' Creates the collection on first read, so this getter never returns Nothing. That
                ' holds even after the serializer has bypassed it and left the field Nothing
                ' because the element was absent.
                If m_AgencyProfiles Is Nothing Then
                    m_AgencyProfiles = New InsCollection(Of AgencyProfile)
                End If

                Return m_AgencyProfiles
            End Get
            Set(value As InsCollection(Of AgencyProfile))
                SetFieldValue(Of InsCollection(Of AgencyProfile))(m_AgencyProfiles, value, "AgencyProfiles", False)
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyProfile.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyProfile.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
End Namespace
