' Links a security group id to a users id and carries a text Amount, as a serializable data
' object. Field attributes give the column and wire names. The properties read the fields and
' write through the inherited SetFieldValue. Three serialization callbacks keep Amount non-null in
' memory while leaving a blank Amount out of the serialized form.
Imports System.Runtime.Serialization
Imports System.Web.Services
Imports System.Xml.Serialization
Imports Diamond.Common.Objects

Namespace Objects.Administration
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
 Serializable(),
 Diamond.Common.Attributes.DataTable("Connection_Company", "SecurityGroupUsers", "", New String() {"securitygroup_id", "users_id"})>
Public Class SecurityGroupUsers
    Inherits InsTableObject

#Region "declarations"

    <Diamond.Common.Attributes.DataField("securitygroup_id")>    <DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)>    Protected m_SecurityGroupId As System.Int32
    <Diamond.Common.Attributes.DataField("users_id")>    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>    Protected m_UsersId As System.Int32
    ''' <summary>
    ''' Amount is held as text, so no numeric range or format is checked here, and whitespace alone
    ''' counts as blank when serializing.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("amount")>    <DataMember(Name:="Amount", EmitDefaultValue:=False)>    Protected m_Amount As System.String = String.Empty

    ''' <summary>
    ''' An empty or whitespace Amount becomes Nothing so EmitDefaultValue False drops it;
    ''' OnSerializedMethod then sets String.Empty, so an Amount of two spaces ends up empty.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Amount) Then
            m_Amount = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Amount Is Nothing Then
            m_Amount = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' An omitted Amount arrives as Nothing because data contract reads skip the field initializer,
    ''' so it is reset to String.Empty.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Amount Is Nothing Then
            m_Amount = String.Empty
        End If
    End Sub

    Public Property SecurityGroupId() As System.Int32
        Get
            Return m_SecurityGroupId
        End Get
        Set(Value As System.Int32)
            SetFieldValue(m_SecurityGroupId, Value, "SecurityGroupId", True)
        End Set
    End Property

    Public Property UsersId() As System.Int32
        Get
            Return m_UsersId
        End Get
        Set(Value As System.Int32)
            SetFieldValue(m_UsersId, Value, "UsersId", True)
        End Set
    End Property

    Public Property Amount() As System.String
        Get
            Return m_Amount
        End Get
        Set(Value As System.String)
            SetFieldValue(m_Amount, Value, "Amount", True)
        End Set
    End Property

#End Region

End Class
End Namespace
