Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Searching
    ''' <summary>
    ''' Claim results from searches
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Searching")>
    <DebuggerDisplay("{ClaimNumber} (Id {ClaimControlId})")>
    Public Class ClaimResult
        Inherits InsObject

        ''' <summary>
        ''' A read-only search row: fields are filled by column name through DataField and by
        ''' contract deserialization, and there are no setters. With EmitDefaultValue False, a zero
        ''' id or Date.MinValue is left out of the message and read back as the same default, so
        ''' "zero" and "absent" cannot be told apart.
        ''' </summary>
        <DataField("birth_date", True)>
        <DataMember(Name:="BirthDate", EmitDefaultValue:=False)>
        Protected m_BirthDate As Date

        ''' <summary>
        ''' ClaimControlId is shown by the DebuggerDisplay attribute beside ClaimNumber. On a
        ''' received row a zero here looks the same as an id that was never sent.
        ''' </summary>
        <DataField("claimcontrol_id", True)>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' The backing fields are Protected, so a derived class can write them even though every
        ''' public property here is read-only.
        ''' </summary>
        <DataField("claimcontrolstatus_id", True)>
        <DataMember(Name:="ClaimControlStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimControlStatusId As Integer

        ''' <summary>
        ''' ClaimNumber is the first of the eleven strings the callbacks below rewrite. Because
        ''' DebuggerDisplay shows it, a blank claim number shows as empty text in the debugger after
        ''' a round trip.
        ''' </summary>
        <DataField("claim_number", True)>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String

        ''' <summary>
        ''' PreviousClaimNumber and PropertyDisplayAddress are not in the serialization callbacks
        ''' below. A blank value is sent as is, and a missing one stays Nothing after
        ''' deserialization.
        ''' </summary>
        <DataField("previous_claim_number", True)>
        <DataMember(Name:="PreviousClaimNumber", EmitDefaultValue:=False)>
        Protected m_PreviousClaimNumber As String

        ''' <summary>
        ''' The wire name Description and the column name dscr are set separately. Renaming one
        ''' changes only the search-row mapping or only the message contract, not both.
        ''' </summary>
        <DataField("dscr", True)>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        ''' DisplayAddress is rewritten by the callbacks but PropertyDisplayAddress is not. If both
        ''' start as Nothing, after deserialization this one reads empty while
        ''' PropertyDisplayAddress still reads Nothing.
        ''' </summary>
        <DataField("display_address", True)>
        <DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)>
        Protected m_DisplayAddress As String

        <DataField("display_name", True)>
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        Protected m_DisplayName As String

        ''' <summary>
        ''' Nothing in this class checks that EffectiveDate comes before ExpirationDate. Both dates
        ''' are stored exactly as read.
        ''' </summary>
        <DataField("eff_date", True)>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As Date

        <DataField("exp_date", True)>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As Date

        <DataField("inside_adjuster", True)>
        <DataMember(Name:="InsideAdjuster", EmitDefaultValue:=False)>
        Protected m_InsideAdjuster As String

        ''' <summary>
        ''' LossDate and ReportedDate are independent values. No ordering between them is enforced
        ''' here.
        ''' </summary>
        <DataField("loss_date", True)>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Protected m_LossDate As Date

        <DataField("outside_adjuster", True)>
        <DataMember(Name:="OutsideAdjuster", EmitDefaultValue:=False)>
        Protected m_OutsideAdjuster As String

        <DataField("phone_num", True)>
        <DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)>
        Protected m_PhoneNumber As String

        ''' <summary>
        ''' PolicyId, PolicyImageNumber and PolicyNumber are three separate columns of the same row.
        ''' This class does not cross-check them.
        ''' </summary>
        <DataField("policy_id", True)>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataField("policyimage_num", True)>
        <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)>
        Protected m_PolicyImageNumber As Integer

        ''' <summary>
        ''' The column read for PolicyNumber is named policy, not policy_number. The DataField name
        ''' has to match the search output's column name exactly for the field to be filled.
        ''' </summary>
        <DataField("policy", True)>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        <DataField("property_display_address", True)>
        <DataMember(Name:="PropertyDisplayAddress", EmitDefaultValue:=False)>
        Protected m_PropertyDisplayAddress As String

        <DataField("reported_date", True)>
        <DataMember(Name:="ReportedDate", EmitDefaultValue:=False)>
        Protected m_ReportedDate As Date

        ''' <summary>
        ''' RowNumber is taken as-is from the rownumber column. This class never computes or
        ''' renumbers it, so its meaning depends entirely on the query that produced the row.
        ''' </summary>
        <DataField("rownumber", True)>
        <DataMember(Name:="RowNumber", EmitDefaultValue:=False)>
        Protected m_RowNumber As Integer

        <DataField("supervisor", True)>
        <DataMember(Name:="Supervisor", EmitDefaultValue:=False)>
        Protected m_Supervisor As String

        <DataField("type_of_loss", True)>
        <DataMember(Name:="TypeOfLoss", EmitDefaultValue:=False)>
        Protected m_TypeOfLoss As String

        <DataField("zip", True)>
        <DataMember(Name:="ZipCode", EmitDefaultValue:=False)>
        Protected m_ZipCode As String

        ''' <summary>
        ''' Each property below only returns its backing field. Values change only through DataField
        ''' filling, deserialization or the callbacks at the end of the class.
        ''' </summary>
        Public ReadOnly Property BirthDate As Date
            Get
                Return m_BirthDate
            End Get
        End Property

        Public ReadOnly Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
        End Property

        Public ReadOnly Property ClaimControlStatusId As Integer
            Get
                Return m_ClaimControlStatusId
            End Get
        End Property

        ''' <summary>
        ''' Only the callbacks below turn Nothing into empty. Before any serialization, this getter
        ''' returns whatever the field was filled with, which may be Nothing.
        ''' </summary>
        Public ReadOnly Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
        End Property

        Public ReadOnly Property PreviousClaimNumber As String
            Get
                Return m_PreviousClaimNumber
            End Get
        End Property

        Public ReadOnly Property Description As String
            Get
                Return m_Description
            End Get
        End Property

        Public ReadOnly Property DisplayAddress As String
            Get
                Return m_DisplayAddress
            End Get
        End Property

        Public ReadOnly Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
        End Property

        Public ReadOnly Property EffectiveDate As Date
            Get
                Return m_EffectiveDate
            End Get
        End Property

        Public ReadOnly Property ExpirationDate As Date
            Get
                Return m_ExpirationDate
            End Get
        End Property

        Public ReadOnly Property InsideAdjuster As String
            Get
                Return m_InsideAdjuster
            End Get
        End Property

        Public ReadOnly Property LossDate As Date
            Get
                Return m_LossDate
            End Get
        End Property

        Public ReadOnly Property OutsideAdjuster As String
            Get
                Return m_OutsideAdjuster
            End Get
        End Property

        Public ReadOnly Property PhoneNumber As String
            Get
                Return m_PhoneNumber
            End Get
        End Property

        Public ReadOnly Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
        End Property

        Public ReadOnly Property PolicyImageNumber As Integer
            Get
                Return m_PolicyImageNumber
            End Get
        End Property

        Public ReadOnly Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
        End Property

        Public ReadOnly Property PropertyDisplayAddress As String
            Get
                Return m_PropertyDisplayAddress
            End Get
        End Property

        Public ReadOnly Property ReportedDate As Date
            Get
                Return m_ReportedDate
            End Get
        End Property

        Public ReadOnly Property RowNumber As Integer
            Get
                Return m_RowNumber
            End Get
        End Property

        Public ReadOnly Property Supervisor As String
            Get
                Return m_Supervisor
            End Get
        End Property

        Public ReadOnly Property TypeOfLoss As String
            Get
                Return m_TypeOfLoss
            End Get
        End Property

        Public ReadOnly Property ZipCode As String
            Get
                Return m_ZipCode
            End Get
        End Property


#Region " Parent/Child "

        ''' <summary>
        ''' Not serialized. After deserialization this is Nothing, and the Children getter rebuilds
        ''' it on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of ClaimResult)

        ''' <summary>
        ''' Lazily wraps the base Children in a typed collection, then caches it for the life of the
        ''' instance.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Only the first call builds the typed wrapper. Every later call returns that same
                ' object rather than a new one.
                If (m_Children Is Nothing) Then
                    ' The wrapper is built over MyBase.Children, not Me.Children. Me.Children is
                    ' this property, so calling it here would recurse without end.
                    m_Children = New Children(Of ClaimResult)(MyBase.Children)
                End If
                ' The typed collection is returned as the base Children type to match the
                ' overridden signature. Code that wants the typed form has to cast it.
                Return m_Children
            End Get
        End Property


#End Region

#Region " IDataObject "

        ''' <summary>
        ''' Blank or whitespace-only strings become Nothing so that EmitDefaultValue False leaves
        ''' them out of the message. Whitespace-only values are therefore lost. The same eleven
        ''' fields must be listed here and in both methods below.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' OnSerializing runs just before the fields are written, so the serializer sees the
            ' Nothing set here. Each line touches one field, so their order does not matter. For
            ' example, a ClaimNumber of three spaces passes IsNullOrWhiteSpace, becomes Nothing,
            ' and is left out of the message.
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayAddress) Then m_DisplayAddress = Nothing
            If String.IsNullOrWhiteSpace(m_InsideAdjuster) Then m_InsideAdjuster = Nothing
            If String.IsNullOrWhiteSpace(m_OutsideAdjuster) Then m_OutsideAdjuster = Nothing
            If String.IsNullOrWhiteSpace(m_PhoneNumber) Then m_PhoneNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Supervisor) Then m_Supervisor = Nothing
            If String.IsNullOrWhiteSpace(m_TypeOfLoss) Then m_TypeOfLoss = Nothing
            ' ZipCode is the last of the eleven. Adding a twelfth string field to the rewrite
            ' means adding a matching line here, in OnSerializedMethod and in
            ' OnDeserializedMethod.
            If String.IsNullOrWhiteSpace(m_ZipCode) Then m_ZipCode = Nothing
        End Sub

        ''' <summary>
        ''' Serialization changed the live object, so this puts empty strings back. Callers keep
        ''' seeing empty rather than Nothing, but a whitespace-only original comes back empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' OnSerialized runs after the fields are written. A field that was already Nothing
            ' before serializing also becomes empty here, so serializing an object changes its
            ' null fields to empty on the sender's side too.
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_DisplayAddress Is Nothing Then m_DisplayAddress = String.Empty
            If m_InsideAdjuster Is Nothing Then m_InsideAdjuster = String.Empty
            If m_OutsideAdjuster Is Nothing Then m_OutsideAdjuster = String.Empty
            If m_PhoneNumber Is Nothing Then m_PhoneNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Supervisor Is Nothing Then m_Supervisor = String.Empty
            If m_TypeOfLoss Is Nothing Then m_TypeOfLoss = String.Empty
            ' After this runs, none of the eleven fields is Nothing on the sender, whatever they
            ' held before serialization.
            If m_ZipCode Is Nothing Then m_ZipCode = String.Empty
        End Sub

        ''' <summary>
        ''' Members left out of the message arrive as Nothing. Normalizing them to empty makes a
        ''' received row read the same way as the sender's.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members that were not in the message keep the default value the deserializer gave
            ' them, which is Nothing for these strings. For example, a sender's ZipCode of "" is
            ' sent as Nothing and left out, arrives as Nothing, and becomes empty again here.
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_DisplayAddress Is Nothing Then m_DisplayAddress = String.Empty
            If m_InsideAdjuster Is Nothing Then m_InsideAdjuster = String.Empty
            If m_OutsideAdjuster Is Nothing Then m_OutsideAdjuster = String.Empty
            If m_PhoneNumber Is Nothing Then m_PhoneNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Supervisor Is Nothing Then m_Supervisor = String.Empty
            If m_TypeOfLoss Is Nothing Then m_TypeOfLoss = String.Empty
            ' After this runs, the eleven rewritten fields are never Nothing on a received object.
            ' PreviousClaimNumber and PropertyDisplayAddress can still be Nothing.
            If m_ZipCode Is Nothing Then m_ZipCode = String.Empty
        End Sub

#End Region

    End Class

End Namespace
