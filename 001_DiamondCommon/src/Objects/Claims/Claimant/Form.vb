Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant

    ''' <summary>
    ''' Claimant Form object table
    ''' </summary>
    ''' <remarks>Table name: ClaimantForms. Unique clustered index is defined on: claimcontrol_id, claimant_num, claimforms_id</remarks>
    <Serializable()>
    <DataContract(Name:="ClaimantForm", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimantForms", "", {"claimcontrol_id", "claimant_num", "claimforms_id"})>
    Public Class Form
        Inherits InsObject
        Implements Interfaces.IStatusCode

#Region " Data "

        ''' <summary>
        ''' This is a uniqueidentifier that is associated with a claim
        ''' </summary>
        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' This is the same as the people_id for the claimant
        ''' </summary>
        <DataField("claimant_num")> <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' This is the table_id for the claim form. Holds the name of the form
        ''' </summary>
        <DataField("claimforms_id")> <DataMember(Name:="ClaimFormsId", EmitDefaultValue:=False)> Protected m_ClaimFormsId As Integer

        ''' <summary>
        ''' Short description for the form. Usually contains multiple claimants names concatenated
        ''' </summary>
        <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String

        ''' <summary>
        ''' True - if the form has been printed
        ''' False - if the form has not been printed before
        ''' </summary>
        <DataField("printed")> <DataMember(Name:="Printed", EmitDefaultValue:=False)> Protected m_Printed As Boolean

        ''' <summary>
        ''' Date when the form has been first printed
        ''' </summary>
        <DataField("date_printed")> <DataMember(Name:="DatePrinted", EmitDefaultValue:=False)> Protected m_DatePrinted As InsDateTime

        ''' <summary>
        ''' Indicates if the form is a reprint
        ''' </summary>
        <DataField("reprint")> <DataMember(Name:="Reprint", EmitDefaultValue:=False)> Protected m_Reprint As Boolean

        ''' <summary>
        ''' Date when the form has been reprinted
        ''' </summary>
        <DataField("reprint_date")> <DataMember(Name:="ReprintDate", EmitDefaultValue:=False)> Protected m_ReprintDate As InsDateTime

        ''' <summary>
        ''' Time when the form has been first printed
        ''' </summary>
        <DataField("time_printed")> <DataMember(Name:="TimePrinted", EmitDefaultValue:=False)> Protected m_TimePrinted As String

        ''' <summary>
        ''' Indicates the detail status of the form
        ''' </summary>
        <DataField("detailstatuscode_id")> <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)> Protected m_DetailStatusCodeId As Integer

        ''' <summary>
        ''' Reference to the id column of the attachments table 
        ''' </summary>
        <DataField("attachment_id")> <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)> Protected m_AttachmentId As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' This is a uniqueidentifier that is associated with a claim
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get

            Set(value As Integer)
                ' Every setter in this class goes through SetFieldValue with a property name,
                ' rather than writing the field directly.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        ''' <summary>
        ''' This is the same as the people_id for the claimant
        ''' </summary>
        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get

            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum")
            End Set
        End Property

        ''' <summary>
        ''' This is the table_id for the claim form. Holds the name of the form
        ''' </summary>
        Public Property ClaimFormsId As Integer
            Get
                Return m_ClaimFormsId
            End Get

            Set(value As Integer)
                SetFieldValue(m_ClaimFormsId, value, "ClaimFormsId")
            End Set
        End Property

        ''' <summary>
        ''' Short description for the form. Usually contains multiple claimants names concatenated
        ''' </summary>
        Public Property Description As String
            Get
                Return m_Description
            End Get

            Set(value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        ''' <summary>
        ''' True - if the form has been printed
        ''' False - if the form has not been printed before
        ''' </summary>
        Public Property Printed As Boolean
            Get
                Return m_Printed
            End Get

            Set(value As Boolean)
                ' With EmitDefaultValue False, a False value is left out of the message and still
                ' reads back as False, because False is the Boolean default. Zero ids behave the
                ' same way.
                SetFieldValue(m_Printed, value, "Printed")
            End Set
        End Property

        ''' <summary>
        ''' Date when the form has been first printed
        ''' </summary>
        Public Property DatePrinted As InsDateTime
            Get
                Return m_DatePrinted
            End Get

            Set(value As InsDateTime)
                SetFieldValue(m_DatePrinted, value, "DatePrinted")
            End Set
        End Property

        ''' <summary>
        ''' Indicates if the form is a reprint
        ''' </summary>
        Public Property Reprint As Boolean
            Get
                Return m_Reprint
            End Get

            Set(value As Boolean)
                SetFieldValue(m_Reprint, value, "Reprint")
            End Set
        End Property

        ''' <summary>
        ''' Date when the form has been reprinted
        ''' </summary>
        Public Property ReprintDate As InsDateTime
            Get
                Return m_ReprintDate
            End Get

            Set(value As InsDateTime)
                SetFieldValue(m_ReprintDate, value, "ReprintDate")
            End Set
        End Property

        ''' <summary>
        ''' Time when the form has been first printed
        ''' </summary>
        Public Property TimePrinted As String
            Get
                Return m_TimePrinted
            End Get

            Set(value As String)
                SetFieldValue(m_TimePrinted, value, "TimePrinted")
            End Set
        End Property

        ''' <summary>
        ''' Indicates the detail status of the form
        ''' </summary>
        Public Property StatusCode As Integer Implements Interfaces.IStatusCode.StatusCode
            Get
                Return m_DetailStatusCodeId
            End Get

            Set(value As Integer)
                ' The name passed is "DetailStatusCodeId", the data member name, not StatusCode,
                ' which is the name this property has through IStatusCode.
                SetFieldValue(m_DetailStatusCodeId, value, "DetailStatusCodeId")
            End Set
        End Property

        ''' <summary>
        ''' Reference to the id column of the attachments table 
        ''' </summary>
        Public Property AttachmentId As Integer
            Get
                Return m_AttachmentId
            End Get

            Set(value As Integer)
                SetFieldValue(m_AttachmentId, value, "AttachmentId")
            End Set
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Runs just before the object is written. Whitespace-only text becomes Nothing, so with
        ''' EmitDefaultValue False the member is left out of the message. For example, a Description
        ''' of three spaces is not sent at all. Empty dates are switched to their nothing state by
        ''' SetToNothing.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing

            If String.IsNullOrWhiteSpace(m_TimePrinted) Then m_TimePrinted = Nothing

            If m_DatePrinted.IsEmpty() Then m_DatePrinted.SetToNothing()

            If m_ReprintDate.IsEmpty() Then m_ReprintDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after writing and puts the in-memory object back to empty text and empty dates.
        ''' Text that held only whitespace comes back as String.Empty, not as its original spaces,
        ''' so the sender also loses those spaces.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty

            If m_TimePrinted Is Nothing Then m_TimePrinted = String.Empty

            If m_DatePrinted.IsNothing() Then m_DatePrinted.SetToEmpty()

            If m_ReprintDate.IsNothing() Then m_ReprintDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Members left out of the message arrive as Nothing. This gives the receiver the same
        ''' empty text and empty dates the sender holds after OnSerializedMethod. A text or date
        ''' field added to one of these three hooks needs the matching step in the other two.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty

            If m_TimePrinted Is Nothing Then m_TimePrinted = String.Empty

            If m_DatePrinted.IsNothing() Then m_DatePrinted.SetToEmpty()

            If m_ReprintDate.IsNothing() Then m_ReprintDate.SetToEmpty()

        End Sub

#End Region

    End Class

End Namespace
