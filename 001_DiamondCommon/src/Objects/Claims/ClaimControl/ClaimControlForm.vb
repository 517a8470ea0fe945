' Defines serializable claim records whose fields each map to a database column through DataField
' and to a wire name through DataMember. Every property write goes through the inherited
' SetFieldValue with the property's name and True. Four link classes tie a claim control id and a
' name address source id to one name, address, phone or email id. ClaimControlEntity holds its
' claim control id as a lazily created IdValue, Form holds print and status details for one claim
' form, and FormActivity adds a numbered activity code per claim control and form. Only Form has
' serialization hooks: before writing it turns blank strings and empty dates into their null
' forms, and after writing or reading it puts the empty forms back.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' The DataTable column list names claimcontrol_id, nameaddresssource_id and name_id, while
    ''' claimpayee_id is mapped by a DataField but is not in that list. Because DataContract sets
    ''' Name explicitly, renaming the class leaves the contract name unchanged, but editing that
    ''' Name or the namespace changes what serialized peers must match.
    ''' </summary>
    <Serializable()> <DataContract(Name:="ClaimControlNameLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("connection_company", "ClaimControlNameLink", "", New String() {"claimcontrol_id", "nameaddresssource_id", "name_id"})> Public Class ClaimControlNameLink
        Inherits InsObject

#Region " Fields "

        ''' <summary>
        ''' With EmitDefaultValue False, an id of 0 is left out of the serialized form entirely, and
        ''' a reader that finds the member missing leaves the field at 0, so 0 round-trips as 0.
        ''' </summary>
        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' Mapped to claimpayee_id, the one column of this class that the DataTable list above does
        ''' not include; like the others it is omitted on the wire while it is 0.
        ''' </summary>
        <DataField("claimpayee_id")> <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> Protected m_ClaimPayeeId As Integer
        <DataField("nameaddresssource_id")> <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        <DataField("name_id")> <DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As Integer

#End Region

#Region " Public Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                ' Each setter passes the field, the new value, the property's own name as a
                ' literal and True to SetFieldValue; keep the literal in step with the property
                ' name when renaming, since nothing checks it at compile time.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property

#End Region
    End Class


    ''' <summary>
    ''' Same shape as ClaimControlNameLink without the payee field: the three mapped columns are
    ''' exactly the three in the DataTable column list, ending in address_id.
    ''' </summary>
    <Serializable()> <DataContract(Name:="ClaimControlAddressLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("connection_company", "ClaimControlAddressLink", "", New String() {"claimcontrol_id", "nameaddresssource_id", "address_id"})> Public Class ClaimControlAddressLink
        Inherits InsObject

#Region " Fields "

        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("nameaddresssource_id")> <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        <DataField("address_id")> <DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As Integer

#End Region

#Region " Public Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property

#End Region
    End Class

    ''' <summary>
    ''' Mirrors the address link with phone_id as the third column; its mapped fields and the
    ''' DataTable column list match one for one.
    ''' </summary>
    <Serializable()> <DataContract(Name:="ClaimControlPhoneLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("connection_company", "ClaimControlPhoneLink", "", New String() {"claimcontrol_id", "nameaddresssource_id", "phone_id"})> Public Class ClaimControlPhoneLink
        Inherits InsObject

#Region " Fields "

        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("nameaddresssource_id")> <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        <DataField("phone_id")> <DataMember(Name:="PhoneId", EmitDefaultValue:=False)> Protected m_PhoneId As Integer

#End Region

#Region " Public Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property PhoneId() As Integer
            Get
                Return m_PhoneId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PhoneId, value, "PhoneId", True)
            End Set
        End Property

#End Region
    End Class

    ''' <summary>
    ''' Mirrors the address link with email_id as the third column, again matching the DataTable
    ''' column list one for one.
    ''' </summary>
    <Serializable()> <DataContract(Name:="ClaimControlEmailLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("connection_company", "ClaimControlEmailLink", "", New String() {"claimcontrol_id", "nameaddresssource_id", "email_id"})> Public Class ClaimControlEmailLink
        Inherits InsObject

#Region " Fields "

        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("nameaddresssource_id")> <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        <DataField("email_id")> <DataMember(Name:="EmailId", EmitDefaultValue:=False)> Protected m_EmailId As Integer

#End Region

#Region " Public Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property EmailId() As Integer
            Get
                Return m_EmailId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_EmailId, value, "EmailId", True)
            End Set
        End Property

#End Region
    End Class

    ''' <summary>
    ''' Adds a claim control id to ClaimEntity; unlike the link classes it carries no DataTable
    ''' attribute of its own, and the id is an IdValue object rather than an Integer.
    ''' </summary>
    <Serializable()> <DataContract(Name:="ClaimControlEntity", Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimControlEntity
        Inherits ClaimEntity

#Region " Fields "

        ''' <summary>
        ''' Stays Nothing until first read; with EmitDefaultValue False a Nothing value is not
        ''' written, so a copy read from such a stream also starts with Nothing here.
        ''' </summary>
        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As IdValue

#End Region


#Region " Public Properties "

        Public Property ClaimControlId() As IdValue
            Get
                ' Creates and keeps an IdValue on first access, so the getter never returns
                ' Nothing, for example after deserializing a stream that omitted the member;
                ' reading the property therefore assigns the field.
                If m_ClaimControlId Is Nothing Then m_ClaimControlId = New IdValue()
                Return m_ClaimControlId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

#End Region


    End Class

    ''' <summary>
    ''' The wire contract name is ClaimControlForm while the class is named Form, and the DataTable
    ''' column list is claimcontrol_id and claimforms_id; IStatusCode callers reach the detail
    ''' status column through StatusCode.
    ''' </summary>
    <Serializable()> <DataContract(Name:="ClaimControlForm", Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("connection_company", "ClaimControlForms", "", New String() {"claimcontrol_id", "claimforms_id"})>
    Public Class Form
        Inherits InsObject
        Implements IStatusCode

#Region " Fields "
        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimforms_id")> <DataMember(Name:="ClaimFormsId", EmitDefaultValue:=False)> Protected m_ClaimFormsId As Integer
        <DataField("printed")> <DataMember(Name:="Printed", EmitDefaultValue:=False)> Protected m_Printed As Boolean
        ''' <summary>
        ''' DatePrinted and ReprintDate are not created lazily, unlike ClaimControlEntity's id; they
        ''' must hold InsDateTime instances whenever the serialization hooks run, because the hooks
        ''' call IsEmpty and IsNothing on them directly.
        ''' </summary>
        <DataField("date_printed")> <DataMember(Name:="DatePrinted", EmitDefaultValue:=False)> Protected m_DatePrinted As InsDateTime
        <DataField("reprint")> <DataMember(Name:="Reprint", EmitDefaultValue:=False)> Protected m_Reprint As Boolean
        <DataField("reprint_date")> <DataMember(Name:="ReprintDate", EmitDefaultValue:=False)> Protected m_ReprintDate As InsDateTime
        ''' <summary>
        ''' The print time is kept as free text beside the date; the hooks below treat a
        ''' whitespace-only value as absent.
        ''' </summary>
        <DataField("time_printed")> <DataMember(Name:="TimePrinted", EmitDefaultValue:=False)> Protected m_TimePrinted As String
        <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        ''' <summary>
        ''' Exposed through StatusCode rather than a property of its own name.
        ''' </summary>
        <DataField("detailstatuscode_id")> <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)> Protected m_DetailStatusCodeId As Integer
        <DataField("attachment_id")> <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)> Protected m_AttachmentId As Integer
#End Region

#Region " Public Properties "
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimFormsId() As Integer
            Get
                Return m_ClaimFormsId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFormsId, value, "ClaimFormsId", True)
            End Set
        End Property

        Public Property Printed() As Boolean
            Get
                Return m_Printed
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Printed, value, "Printed", True)
            End Set
        End Property

        Public Property DatePrinted() As InsDateTime
            Get
                Return m_DatePrinted
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DatePrinted, value, "DatePrinted", True)
            End Set
        End Property

        Public Property Reprint() As Boolean
            Get
                Return m_Reprint
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Reprint, value, "Reprint", True)
            End Set
        End Property

        Public Property ReprintDate() As InsDateTime
            Get
                Return m_ReprintDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReprintDate, value, "ReprintDate", True)
            End Set
        End Property

        Public Property TimePrinted() As String
            Get
                Return m_TimePrinted
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TimePrinted, value, "TimePrinted", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property StatusCode() As Integer Implements IStatusCode.StatusCode
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(ByVal value As Integer)
                ' The name string given to SetFieldValue here is DetailStatusCodeId, matching the
                ' field and data member rather than the property name StatusCode, unlike every
                ' other setter in this class.
                SetFieldValue(m_DetailStatusCodeId, value, "DetailStatusCodeId", True)
            End Set
        End Property

        Public Property AttachmentId() As Integer
            Get
                Return m_AttachmentId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AttachmentId, value, "AttachmentId", True)
            End Set
        End Property

#End Region


#Region " Methods "
        ''' <summary>
        ''' Called by the serialization code just before the object is serialized.
        '''   Instances of InsDateTime class cannot currently be serialized with NULL values
        '''   Therefore the serialization code will auto-transfer SetToEmpty value of the InsDateTime class
        '''   into an empty string.  When the object is deserialized we check for an empty string, if detected
        '''   we automatically update the InsDateTime object to be both SetToEmpty and SetToNothing.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'For the serializer
            'Convert Empty String to Null String
            If String.IsNullOrWhiteSpace(m_TimePrinted) Then m_TimePrinted = Nothing
            ' Example: a Description of three spaces becomes Nothing here, is then omitted by
            ' EmitDefaultValue False, and OnSerializedMethod sets it to String.Empty, so the
            ' original whitespace survives neither in memory nor on the wire.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            'Convert Empty InsDateTime to Nothing
            If m_DatePrinted.IsEmpty Then m_DatePrinted.SetToNothing()
            ' Empty dates are switched to the nothing state only for the write; OnSerializedMethod
            ' switches them back, so both methods must name the same fields or an object stays
            ' altered after being serialized.
            If m_ReprintDate.IsEmpty Then m_ReprintDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Called by the serialization code just after the object is serialized.
        '''   Instances of InsDateTime class cannot currently be serialized with NULL values
        '''   Therefore the serialization code will auto-transfer SetToEmpty value of the InsDateTime class
        '''   into an empty string.  When the object is deserialized we check for an empty string, if detected
        '''   we automatically update the InsDateTime object to be both SetToEmpty and SetToNothing.
        ''' </summary>
        ''' <param name="context">Represents the source and destination of a given serialized stream, and provides an additional caller-defined context. </param>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Undoes OnSerializingMethod once writing ends, so the instance the caller still holds
            ' has String.Empty instead of Nothing for blank text and empty rather than nothing
            ' dates.
            With Me
                'Convert Null String Back To Empty String
                If IsNothing(m_TimePrinted) Then m_TimePrinted = String.Empty
                If IsNothing(m_Description) Then m_Description = String.Empty
                'Convert Nothing Date Back To Empty Date
                If m_DatePrinted.IsNothing Then m_DatePrinted.SetToEmpty()
                If m_ReprintDate.IsNothing Then m_ReprintDate.SetToEmpty()
            End With
        End Sub

        ''' <summary>
        ''' Called by the deserialization code just before the object is returned to the caller.
        '''   Instances of InsDateTime class cannot currently be serialized with NULL values
        '''   Therefore the serialization code will auto-transfer SetToEmpty value of the InsDateTime class
        '''   into an empty string.  When the object is deserialized we check for an empty string, if detected
        '''   we automatically update the InsDateTime object to be both SetToEmpty and SetToNothing.
        ''' </summary>
        ''' <param name="context">Represents the source and destination of a given serialized stream, and provides an additional caller-defined context. </param>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Applies the same restoration to a freshly read object: text members the stream left
            ' out stay Nothing after reading and become String.Empty here, and dates read in the
            ' nothing state become empty, so the result matches the sender's instance after its
            ' own OnSerializedMethod.
            With Me
                'Convert Null String Back To Empty String
                If IsNothing(m_TimePrinted) Then m_TimePrinted = String.Empty
                If IsNothing(m_Description) Then m_Description = String.Empty
                'Convert Nothing Date Back To Empty Date
                If m_DatePrinted.IsNothing Then m_DatePrinted.SetToEmpty()
                If m_ReprintDate.IsNothing Then m_ReprintDate.SetToEmpty()
            End With
        End Sub

#End Region
    End Class

    ''' <summary>
    ''' The DataTable column list is claimcontrol_id, claimforms_id and num, the same two columns as
    ''' Form's list plus num; the activity code column is outside it.
    ''' </summary>
    <Serializable()> <DataContract(Name:="ClaimControlFormActivity", Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("connection_company", "ClaimControlFormActivity", "", New String() {"claimcontrol_id", "claimforms_id", "num"})>
    Public Class FormActivity
        Inherits InsObject
#Region " Fields "
        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimforms_id")> <DataMember(Name:="ClaimFormsId", EmitDefaultValue:=False)> Protected m_ClaimFormsId As Integer
        ''' <summary>
        ''' Column num is carried under the data member name Numb, which is the string serialized
        ''' peers match on.
        ''' </summary>
        <DataField("num")> <DataMember(Name:="Numb", EmitDefaultValue:=False)> Protected m_Numb As Integer
        <DataField("claimformsactivitycode_id")> <DataMember(Name:="ClaimFormsActivityCodeId", EmitDefaultValue:=False)> Protected m_ClaimFormsActivityCodeId As Integer
#End Region

#Region " Public Properties "
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimFormsId() As Integer
            Get
                Return m_ClaimFormsId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFormsId, value, "ClaimFormsId", True)
            End Set
        End Property

        Public Property Numb() As Integer
            Get
                Return m_Numb
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Numb, value, "Numb", True)
            End Set
        End Property

        Public Property ClaimFormsActivityCodeId() As Integer
            Get
                Return m_ClaimFormsActivityCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFormsActivityCodeId, value, "ClaimFormsActivityCodeId", True)
            End Set
        End Property
#End Region
    End Class
End Namespace
