' Carries an agency's commercial name and its name id as a serializable object. Its callbacks drop
' a blank name from data contract output and return it as an empty string after writing or
' reading.
#Region " Imports "

Imports System.Xml.Serialization
Imports System.Runtime.Serialization


#End Region ' Imports

Namespace Objects.Policy.Agency

#Region " AgencyCommercialName Class "

<Serializable(),
DataContract(),
XmlType(Namespace:="http://www.ralrolor.com/common/objects/policy/agency"),
XmlRoot(Namespace:="http://www.ralrolor.com/common/objects/policy/agency"),
SoapType(Namespace:="http://www.ralrolor.com/common/objects/policy/agency"),
DebuggerStepThrough()> Public Class AgencyCommercialName
    Inherits InsObject

#Region " Class Member Declarations "

    ''' <summary>
    ''' Column commercial_name1 maps to the member AgencyCommercialName, which has the same name as
    ''' the class.
    ''' </summary>
    <Attributes.DataField("commercial_name1"), DataMember(Name:="AgencyCommercialName", EmitDefaultValue:=False)> Protected m_AgencyCommercialName As String
    <Attributes.DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As Int32

#End Region

#Region " Properties "

    Public Property AgencyCommercialName() As String
        Get
            Return m_AgencyCommercialName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_AgencyCommercialName, value, "AgencyCommercialName", True)
        End Set
    End Property

    Public Property NameId As Integer
        Get
            Return m_NameId
        End Get
        Set(value As Integer)
            SetFieldValue(m_NameId, value, "NameId", True)
        End Set
    End Property

#End Region

#Region " De/Serialization Events "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        ' A whitespace-only name becomes Nothing so that EmitDefaultValue False omits it.
        ' OnSerializedMethod then turns it back into String.Empty, so a name of two spaces ends up
        ' empty.
        If String.IsNullOrWhiteSpace(m_AgencyCommercialName) Then m_AgencyCommercialName = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        If m_AgencyCommercialName Is Nothing Then m_AgencyCommercialName = String.Empty

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' A name absent from the incoming data is left Nothing, so it is set to an empty string
        ' here.
        If m_AgencyCommercialName Is Nothing Then m_AgencyCommercialName = String.Empty
    End Sub

#End Region

End Class

#End Region

End Namespace
