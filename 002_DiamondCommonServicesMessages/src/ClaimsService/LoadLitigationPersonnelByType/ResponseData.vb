' Returns a collection of ClaimPersonnel, with ClaimPersonnel registered as a known type. The
' three serializer hooks have empty bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace ClaimsService.LoadLitigationPersonnelByType
    <DataContract(), KnownType(GetType(Objects.Claims.Personnel.ClaimPersonnel))> Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' The field is named m_DataItems, but its wire name is "ClaimPersonnel", taken from the
        ''' DataMember Name, so renaming the field does not change the message.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnel", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of Objects.Claims.Personnel.ClaimPersonnel)
        Public Property ClaimPersonnel As InsCollection(Of Objects.Claims.Personnel.ClaimPersonnel)
            Get
                ' Creates an empty collection on first read when the field is Nothing, as it is
                ' after deserializing a response that lacks this member.
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of Objects.Claims.Personnel.ClaimPersonnel)
                Return m_DataItems
            End Get
            Set(value As InsCollection(Of Objects.Claims.Personnel.ClaimPersonnel))
                m_DataItems = value
            End Set
        End Property
#End Region

#Region "Eventing"
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)


        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region
    End Class
End Namespace
