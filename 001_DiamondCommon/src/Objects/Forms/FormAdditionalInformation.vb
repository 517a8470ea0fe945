' Maps a row of the FormAdditionalInformation table to fields through DataField attributes and
' exposes each field as a property. Every setter hands the field, the new value and a name to the
' inherited SetFieldValue instead of assigning directly. StatusCode satisfies IStatusCode by
' reading and writing the detailstatuscode_id field. Description follows a serialize/deserialize
' pattern where a blank value is omitted on the wire and comes back as an empty string.
Imports Diamond.Common.Attributes

Namespace Objects.Forms
<Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Diamond.Common.Attributes.DataTable("Connection_Company", "FormAdditionalInformation", "", "FormAdditionalInformation_id")> _
<Diamond.Common.Attributes.DataFieldMissing("pcadded_date", _
                                          "added_date")> _
Public Class FormAdditionalInformation


    Inherits InsObject
    Implements Diamond.Common.Objects.Interfaces.IStatusCode

#Region "private variables"
    <DataField("formversion_id"), System.Runtime.Serialization.DataMember(name:="FormVersionId", EmitDefaultValue:=False)> _
    Protected m_FormVersionId As Integer
    ''' <summary>
    ''' The wire name keeps this lowercase spelling, unlike the property
    ''' FormAdditionalInformationID, so renaming it would change the data contract.
    ''' </summary>
    <DataField("formadditionalinformation_id"), System.Runtime.Serialization.DataMember(name:="formadditionalinformationID", EmitDefaultValue:=False)> _
    Protected m_formadditionalinformationID As Integer
    <DataField("description"), System.Runtime.Serialization.DataMember(name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String
    <DataField("datatype_id"), System.Runtime.Serialization.DataMember(name:="DataTypeID", EmitDefaultValue:=False)> _
    Protected m_DataTypeID As Integer
    <DataField("length"), System.Runtime.Serialization.DataMember(name:="Length", EmitDefaultValue:=False)> _
    Protected m_length As Integer
    <Diamond.Common.Attributes.DataField("detailstatuscode_id"), System.Runtime.Serialization.DataMember(name:="DetailStatusCodeID", EmitDefaultValue:=False)> _
    Protected m_DetailStatusCodeID As Integer

#End Region

#Region "properties"
    ''' <summary>
    ''' Form Version Id  
    ''' </summary>
    Public Property FormVersionId() As Integer
        Get
            Return m_FormVersionId
        End Get
        Set(ByVal Value As Integer)
            ' The name passed, "FormVersionId", matches the property name.
            SetFieldValue(Of Integer)(m_FormVersionId, Value, "FormVersionId", True)
        End Set
    End Property
    Public Property FormAdditionalInformationID() As Integer
        Get
            Return m_formadditionalinformationID
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_formadditionalinformationID, Value, "FormAdditionalInformationID", True)
        End Set
    End Property
    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(Of String)(m_Description, Value, "Description", True)
        End Set
    End Property
    Public Property DataTypeID As Integer
        Get
            Return m_DataTypeID
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(m_DataTypeID, Value, "DataTypeID", True)
        End Set
    End Property

    Public Property Length As Integer
        Get
            Return m_length
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(m_length, Value, "Length", True)
        End Set
    End Property
    ''' <summary>
    ''' The interface property has a different name from its field and its DataMember, which are
    ''' both DetailStatusCodeID.
    ''' </summary>
    Public Property StatusCode As Integer Implements Interfaces.IStatusCode.StatusCode
        Get
            Return m_DetailStatusCodeID
        End Get
        Set(ByVal value As Integer)
            ' VB names are case-insensitive, so m_detailstatuscodeID is the same field the getter
            ' returns. The name passed is "DetailStatusCodeID" rather than "StatusCode".
            SetFieldValue(Of Integer)(m_detailstatuscodeID, value, "DetailStatusCodeID", True)
        End Set
    End Property

#End Region
    Public Sub New()
        MyBase.New()
    End Sub

#Region " Serialization Privates "
    <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Writes the field directly rather than through the Description setter, so SetFieldValue
        ' is not called for this change. Blank text is then dropped because EmitDefaultValue is
        ' False.
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If
    End Sub

    <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Restores an empty string after writing, so the object keeps no Nothing produced by the
        ' step before.
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
    End Sub

    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' A Description left out of the payload deserializes as Nothing and is normalized to an
        ' empty string.
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
    End Sub
#End Region
End Class
End Namespace
