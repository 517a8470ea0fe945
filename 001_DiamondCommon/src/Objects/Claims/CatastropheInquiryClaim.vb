' Carries one row of a catastrophe inquiry result: a claim and its catastrophe, plus descriptive
' values such as claim number, loss type, loss date, adjuster and catastrophe code. Most fields
' map to columns through DataField. The type and state strings have only a DataMember, so they
' travel on the wire with no column name. KeyField combines the two ids into one string that
' identifies the row. The class names no DataTable, and its serialization hooks are empty.
Imports System.Runtime.Serialization

Namespace Objects.Claims

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="CatastropheInquiryClaim")> _
    Public Class CatastropheInquiryClaim
        Inherits InsObject

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

        <DataMember(EmitDefaultValue:=False, Name:="KeyField")> _
        Protected m_KeyField As String
        ''' <summary>
        ''' The key is rebuilt on every read from the two ids, joined by a pipe. For example,
        ''' ClaimControlId 1234 and ClaimCatastropheId 56 give "1234|56", and an object with neither
        ''' id set gives "0|0". Changing either id through its property changes the key at once,
        ''' because nothing is cached.
        ''' </summary>
        Public ReadOnly Property KeyField() As String
            Get
                Return m_ClaimControlId.ToString() + "|" + m_ClaimCatastropheId.ToString()
            End Get
        End Property

#Region " ClaimControlId "

        <Attributes.DataField("claimcontrol_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")> _
        Protected m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

#End Region

#Region " ClaimCatastropheId "

        <Attributes.DataField("claimcatastrophe_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimCatastropheId")> _
        Protected m_ClaimCatastropheId As Integer
        Public Property ClaimCatastropheId() As Integer
            Get
                Return m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimCatastropheId, value, "ClaimCatastropheId", True)
            End Set
        End Property

#End Region

#Region " ClaimNumber "

        <Attributes.DataField("claim_number")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimNumber")> _
        Protected m_ClaimNumber As String
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

#End Region

#Region " CatTypes "

        ''' <summary>
        ''' This field has no DataField attribute, so it has only a wire name, Types. That name
        ''' differs from the property name CatTypes, and CatTypes is also the name passed to
        ''' SetFieldValue.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Types")> _
        Protected m_Types As String
        Public Property CatTypes() As String
            Get
                Return m_Types
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Types, value, "CatTypes", True)
            End Set
        End Property

#End Region

#Region " ClaimLossTypeDscr "

        <Attributes.DataField("claimlosstype_dscr")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimLossTypeDscr")> _
        Protected m_ClaimLossTypeDscr As String
        Public Property ClaimLossTypeDscr() As String
            Get
                Return m_ClaimLossTypeDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimLossTypeDscr, value, "ClaimLossTypeDscr", True)
            End Set
        End Property

#End Region

#Region " LossDate "

        ''' <summary>
        ''' LossDate is typed InsDateTime rather than Date. No hook here changes its state around
        ''' serialization, unlike StartDate and EndDate in ClaimantFirm.
        ''' </summary>
        <Attributes.DataField("loss_date")> _
        <DataMember(EmitDefaultValue:=False, Name:="LossDate")> _
        Protected m_LossDate As InsDateTime
        Public Property LossDate() As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_LossDate, value, "LossDate", True)
            End Set
        End Property

#End Region

#Region " AdjusterName "

        <Attributes.DataField("adjuster_name")> _
        <DataMember(EmitDefaultValue:=False, Name:="AdjusterName")> _
        Protected m_AdjusterName As String
        Public Property AdjusterName() As String
            Get
                Return m_AdjusterName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AdjusterName, value, "AdjusterName", True)
            End Set
        End Property

#End Region

#Region " CatCode "

        ''' <summary>
        ''' The CatCode property maps to the user_code column, not to a column named after the
        ''' property.
        ''' </summary>
        <Attributes.DataField("user_code")> _
        <DataMember(EmitDefaultValue:=False, Name:="CatCode")> _
        Protected m_CatCode As String
        Public Property CatCode() As String
            Get
                Return m_CatCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CatCode, value, "CatCode", True)
            End Set
        End Property

#End Region

#Region " CatDscription "

        <Attributes.DataField("cat_dscr")> _
        <DataMember(EmitDefaultValue:=False, Name:="CatDescription")> _
        Protected m_CatDescription As String
        Public Property CatDescription() As String
            Get
                Return m_CatDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CatDescription, value, "CatDescription", True)
            End Set
        End Property

#End Region

#Region " States "

        ''' <summary>
        ''' Like m_Types, this is a plain string with a wire name but no column mapping. It is
        ''' stored as given, and nothing here splits or checks it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="States")> _
        Protected m_States As String
        Public Property States() As String
            Get
                Return m_States
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_States, value, "States", True)
            End Set
        End Property

#End Region

#Region " Serialization PlaceHolders "

        ''' <summary>
        ''' Because this hook is empty, string fields left as Nothing are omitted when serialized
        ''' and come back as Nothing, not String.Empty.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

End Namespace
