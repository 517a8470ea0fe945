' Messages for saving agency profiles. The request sends an InsCollection of AgencyProfile, and
' the response returns an InsCollection of AgencyProfile under the same element name. Each sits
' behind a getter that creates the collection on first read and a setter that goes through
' SetFieldValue.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService
Namespace SaveAgencyProfile

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(Name:="AgencyProfiles", EmitDefaultValue:=False)>
        Private m_AgencyProfiles As InsCollection(Of AgencyProfile)

        Public Property AgencyProfiles As InsCollection(Of AgencyProfile)
            Get
                ' Creating the collection here lets a caller add profiles straight to
                ' AgencyProfiles on a new request without assigning a collection first.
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

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Deserialization writes this field directly, skipping SetFieldValue in the setter. A
        ''' response with no profiles element leaves the field Nothing until the getter first
        ''' creates an empty collection.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyProfiles", EmitDefaultValue:=False)>
        Private m_AgencyProfiles As InsCollection(Of AgencyProfile)

        Public Property AgencyProfiles As InsCollection(Of AgencyProfile)
            Get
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

    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyProfile.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyProfile.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
End Namespace
