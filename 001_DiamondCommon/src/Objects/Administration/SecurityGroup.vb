' Holds one security group record as a serializable data object. Its three protected fields carry
' both column mappings and data contract member names. The public properties read those fields
' directly and write through the inherited SetFieldValue. Three serialization callbacks keep
' Description non-null in memory, while a blank Description is left out of the serialized output.
Imports System.Runtime.Serialization
Imports System.Web.Services
Imports System.Xml.Serialization
Imports Diamond.Common.Objects

Namespace Objects.Administration
''' <summary>
''' The single-column argument and the one-entry key array both name securitygroup_id, whereas the
''' link classes pass an empty single-column argument and a two-column key.
''' </summary>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
 Serializable(),
 Diamond.Common.Attributes.DataTable("Connection_Company", "SecurityGroup", "securitygroup_id", New String() {"securitygroup_id"})>
Public Class SecurityGroup
    Inherits InsTableObject

#Region "declarations"

    ''' <summary>
    ''' With EmitDefaultValue False, an id of 0 and an AgencyViewable of False are left out of the
    ''' output and read back as 0 and False when absent.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("securitygroup_id")>    <DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)>    Protected m_SecurityGroupId As System.Int32
    <Diamond.Common.Attributes.DataField("dscr")>    <DataMember(Name:="Description", EmitDefaultValue:=False)>    Protected m_Description As System.String = String.Empty
    <Diamond.Common.Attributes.DataField("agency_viewable")>    <DataMember(Name:="AgencyViewable", EmitDefaultValue:=False)>    Protected m_AgencyViewable As System.Boolean

    ''' <summary>
    ''' Before writing, an empty or whitespace-only Description becomes Nothing so that
    ''' EmitDefaultValue False omits it; a Description of three spaces is therefore not written.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If
    End Sub

    ''' <summary>
    ''' After writing, String.Empty is restored so the object keeps a non-null Description; the
    ''' three spaces are not brought back, leaving an empty string.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' A data contract read does not run field initializers, so an omitted Description arrives as
    ''' Nothing and is reset here to String.Empty.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
    End Sub

    Public Property SecurityGroupId() As System.Int32
        Get
            Return m_SecurityGroupId
        End Get
        Set(Value As System.Int32)
            ' Writes pass the field, the new value, the property name as text and True to the
            ' inherited SetFieldValue rather than assigning the field, and every setter follows
            ' this pattern.
            SetFieldValue(m_SecurityGroupId, Value, "SecurityGroupId", True)
        End Set
    End Property

    Public Property Description() As System.String
        Get
            Return m_Description
        End Get
        Set(Value As System.String)
            SetFieldValue(m_Description, Value, "Description", True)
        End Set
    End Property

    Public Property AgencyViewable() As System.Boolean
        Get
            Return m_AgencyViewable
        End Get
        Set(Value As System.Boolean)
            SetFieldValue(m_AgencyViewable, Value, "AgencyViewable", True)
        End Set
    End Property

#End Region

End Class
End Namespace
