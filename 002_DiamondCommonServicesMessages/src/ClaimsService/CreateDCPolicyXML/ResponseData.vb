' Returns XML text and a success flag from CreateDCPolicyXML. Serializer hooks send a blank XML
' string as an omitted member, and they leave the property as String.Empty rather than Nothing
' after sending or receiving.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.CreateDCPolicyXML

    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="XML", EmitDefaultValue:=False)>
        Private m_XML As String
        Public Property XML As String
            Get
                Return m_XML
            End Get
            Set(value As String)
                m_XML = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name is lowercase "success", unlike the "Success" in the other responses here;
        ''' XML element names are case-sensitive, so both sides must use this exact spelling.
        ''' </summary>
        <DataMember(Name:="success", EmitDefaultValue:=False)>
        Private m_success As Boolean
        Public Property success As Boolean
            Get
                Return m_success
            End Get
            Set(value As Boolean)
                m_success = value
            End Set
        End Property

#End Region
#Region "Hooks"
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text such as " " becomes Nothing so the member is dropped;
            ' OnSerializedMethod then restores String.Empty, not the original spaces.
            If String.IsNullOrWhiteSpace(m_XML) Then m_XML = Nothing
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_XML Is Nothing Then m_XML = String.Empty
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent XML member deserializes as Nothing; this turns it into String.Empty.
            If m_XML Is Nothing Then m_XML = String.Empty
        End Sub
#End Region

    End Class
End Namespace
