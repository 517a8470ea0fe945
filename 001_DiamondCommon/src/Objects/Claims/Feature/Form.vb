' Holds one ClaimFeatureForms row: the claim, claimant and feature numbers, the claimforms id, a
' description, print and reprint flags with their dates and time, a detail status code exposed
' through IStatusCode, and an attachment id. Properties read protected fields and write through
' the inherited SetFieldValue. Three serialization callbacks normalize the description and the
' three InsDateTime fields. Before serializing, a blank description becomes Nothing, which
' EmitDefaultValue False leaves out, and empty dates are put in their nothing state. After
' serializing or deserializing, those become String.Empty and empty dates again.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Claims.Feature

    <Serializable()>
    <DataContract(Name:="ClaimFeatureForm", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFeatureForms", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "claimforms_id")>
    Public Class Form
        Inherits InsObject
        Implements IStatusCode

        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        Public Property ClaimControlId As Integer 
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        Public Property ClaimantNum As Integer 
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        Public Property ClaimFeatureNum As Integer 
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        <DataField("claimforms_id")>
        <DataMember(Name:="ClaimFormsId", EmitDefaultValue:=False)>
        Protected m_ClaimFormsId As Integer

        Public Property ClaimFormsId As Integer
            Get
                Return m_ClaimFormsId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFormsId, value, "ClaimFormsId", True)
            End Set
        End Property

        ''' <summary>
        ''' After any serialize or deserialize this field is String.Empty rather than Nothing. A
        ''' description of only spaces, such as three blanks, is sent as absent and becomes
        ''' String.Empty on this object too, so the original spaces are lost.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        <DataField("printed")>
        <DataMember(Name:="Printed", EmitDefaultValue:=False)>
        Protected m_Printed As Boolean

        Public Property Printed As Boolean
            Get
                Return m_Printed
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Printed, value, "Printed", True)
            End Set
        End Property

        ''' <summary>
        ''' DatePrinted, ReprintDate and TimePrinted share one rule: each is normalized on its own
        ''' in the three callbacks. A new InsDateTime field needs a line in each callback to behave
        ''' the same.
        ''' </summary>
        <DataField("date_printed")>
        <DataMember(Name:="DatePrinted", EmitDefaultValue:=False)>
        Protected m_DatePrinted As InsDateTime

        Public Property DatePrinted As InsDateTime
            Get
                Return m_DatePrinted
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DatePrinted, value, "DatePrinted", True)
            End Set
        End Property

        <DataField("reprint")>
        <DataMember(Name:="Reprint", EmitDefaultValue:=False)>
        Protected m_Reprint As Boolean

        Public Property Reprint As Boolean
            Get
                Return m_Reprint
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Reprint, value, "Reprint", True)
            End Set
        End Property

        <DataField("reprint_date")>
        <DataMember(Name:="ReprintDate", EmitDefaultValue:=False)>
        Protected m_ReprintDate As InsDateTime

        Public Property ReprintDate As InsDateTime
            Get
                Return m_ReprintDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReprintDate, value, "ReprintDate", True)
            End Set
        End Property

        <DataField("time_printed")>
        <DataMember(Name:="TimePrinted", EmitDefaultValue:=False)>
        Protected m_TimePrinted As InsDateTime

        Public Property TimePrinted As InsDateTime
            Get
                Return m_TimePrinted
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_TimePrinted, value, "TimePrinted", True)
            End Set
        End Property

        ''' <summary>
        ''' The field, its DataMember name and the name given to SetFieldValue all use
        ''' DetailStatusCodeId. The public property is called StatusCode so it can satisfy
        ''' IStatusCode, and anything keyed on the SetFieldValue name sees DetailStatusCodeId.
        ''' </summary>
        <DataField("detailstatuscode_id")>
        <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_DetailStatusCodeId As Integer

        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DetailStatusCodeId, value, "DetailStatusCodeId", True)
            End Set
        End Property

        <DataField("attachment_id")>
        <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)>
        Protected m_AttachmentId As Integer

        Public Property AttachmentId As Integer
            Get
                Return m_AttachmentId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AttachmentId, value, "AttachmentId", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before serialization and alters this object in place. OnSerializedMethod
        ''' reverses each change, so a field added here needs a matching line there, or the object
        ''' stays altered after being serialized.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' IsNullOrWhiteSpace catches Nothing, an empty string and whitespace-only text alike,
            ' so all three are emitted the same way: not at all.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' Each date is tested separately: only an empty one is switched to its nothing state,
            ' and a filled date is serialized unchanged.
            If m_DatePrinted.IsEmpty() Then m_DatePrinted.SetToNothing()
            If m_ReprintDate.IsEmpty() Then m_ReprintDate.SetToNothing()
            If m_TimePrinted.IsEmpty() Then m_TimePrinted.SetToNothing()

        End Sub

        ''' <summary>
        ''' Returns the object to its in-memory form once serialization has finished, undoing what
        ''' OnSerializingMethod changed.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_Description Is Nothing Then m_Description = String.Empty
            If m_DatePrinted.IsNothing() Then m_DatePrinted.SetToEmpty()
            If m_ReprintDate.IsNothing() Then m_ReprintDate.SetToEmpty()
            If m_TimePrinted.IsNothing() Then m_TimePrinted.SetToEmpty()

        End Sub

        ''' <summary>
        ''' The serializer leaves members that are missing from the incoming data unset, including
        ''' ones dropped by EmitDefaultValue. This brings a Nothing description to String.Empty and
        ''' nothing dates to empty, the same state OnSerializedMethod leaves behind.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_Description Is Nothing Then m_Description = String.Empty
            If m_DatePrinted.IsNothing() Then m_DatePrinted.SetToEmpty()
            If m_ReprintDate.IsNothing() Then m_ReprintDate.SetToEmpty()
            If m_TimePrinted.IsNothing() Then m_TimePrinted.SetToEmpty()

        End Sub

    End Class

End Namespace
