' Read-only display views of client information: a policyholder, history entries, claims with
' their transactions, contacts and billing accounts, plus a detail view that groups account,
' contact, history and policy collections. Most fields carry a DataField column name for the
' inherited loading code and a DataMember name for data-contract serialization, and nearly every
' property only reads its field. PolicyholderView, HistoryView, ClaimTransactionView, ClaimView
' and ContactView share one string convention through three serializer callbacks. Before writing,
' blank strings become Nothing so EmitDefaultValue False drops them; after writing and after
' reading, Nothing becomes String.Empty again. Collections are created on first read of their
' property rather than in a constructor.
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects


Namespace Objects.ClientInformation

#Region "PolicyholderView class"

'''<summary>
'''The PolicyholderView class describes the display view of a policyholder.
'''</summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Serializable()> _
Public Class PolicyholderView
    Inherits InsObject

    'class members
    <DataField("name_id")> _
    <DataMember(name:="NameId", EmitDefaultValue:=False)> _
    Protected m_NameId As Integer

    <DataField("policy_id")> _
    <DataMember(name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer

    <DataField("type")> _
    <DataMember(name:="Type", EmitDefaultValue:=False)> _
    Protected m_Type As String

    <DataField("policyimage_num")> _
    <DataMember(name:="PolicyImageNumber", EmitDefaultValue:=False)> _
    Protected m_PolicyImageNumber As Integer

    <DataField("nameaddresssource_id")> _
    <DataMember(name:="NameAddressSourceId", EmitDefaultValue:=False)> _
    Protected m_NameAddressSourceId As Integer

    <DataField("lexis_nexis_identifier", True)> _
    <DataMember(name:="LexisNexisIdentifier", EmitDefaultValue:=False)> _
    Protected m_LexisNexisIdentifier As String

    <DataField("display_name", True)> _
    <DataMember(name:="DisplayName", EmitDefaultValue:=False)> _
    Protected m_DisplayName As String

    ''' <summary>
    ''' Only the three string members get defaults; the integers keep 0. The data-contract
    ''' serializer creates instances without running this constructor, so OnDeserializedMethod below
    ''' repeats these string defaults for a received copy.
    ''' </summary>
    Public Sub New()

        'set default values
        m_Type = String.Empty
        m_LexisNexisIdentifier = String.Empty
        m_DisplayName = String.Empty

    End Sub

    Public ReadOnly Property NameId As Integer
        Get
            Return Me.m_NameId
        End Get
    End Property

    Public ReadOnly Property PolicyId As Integer
        Get
            Return Me.m_PolicyId
        End Get
    End Property

    Public ReadOnly Property Type As String
        Get
            Return Me.m_Type
        End Get
    End Property

    Public ReadOnly Property PolicyImageNumber As Integer
        Get
            Return Me.m_PolicyImageNumber
        End Get
    End Property

    Public ReadOnly Property NameAddressSourceId As Integer
        Get
            Return Me.m_NameAddressSourceId
        End Get
    End Property

    Public ReadOnly Property LexisNexisIdentifier As String
        Get
            Return Me.m_LexisNexisIdentifier
        End Get
    End Property

    Public ReadOnly Property DisplayName As String
        Get
            Return Me.m_DisplayName
        End Get
    End Property

#Region "DataContract Helper Methods"

    ' additional OnSerializing attributed method to
    ' handle String empty values for "unknown" String fields
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' Runs just before the object is written. IsNullOrWhiteSpace matches Nothing, empty and
        ' blank text, and setting such a field to Nothing lets EmitDefaultValue False leave the
        ' member out of the output. A policyholder with an empty display name therefore sends no
        ' DisplayName element at all.
        If String.IsNullOrWhiteSpace(m_Type) = True Then

            m_Type = Nothing

        End If

        If String.IsNullOrWhiteSpace(m_DisplayName) = True Then

            m_DisplayName = Nothing

        End If

        If String.IsNullOrWhiteSpace(m_LexisNexisIdentifier) = True Then

            m_LexisNexisIdentifier = Nothing

        End If

    End Sub

    ' Helper method to convert null String values back to empty String
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' Runs after writing and restores String.Empty on this live instance, so callers never see
        ' the Nothing set just before. Worked case: a Type of three spaces becomes Nothing while
        ' serializing and String.Empty here. Serializing the object thus permanently replaces
        ' blank text with empty text.
        If m_Type Is Nothing = True Then

            m_Type = String.Empty

        End If

        If m_DisplayName Is Nothing = True Then

            m_DisplayName = String.Empty

        End If

        If m_LexisNexisIdentifier Is Nothing = True Then

            m_LexisNexisIdentifier = String.Empty

        End If

    End Sub

    ' Helper method to deserialized null String values to an empty String
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' Runs on the newly read copy. A string member the sender omitted stays Nothing because no
        ' constructor ran, so each one is reset to String.Empty here. Integer members that were
        ' omitted simply read as 0.
        If m_Type Is Nothing = True Then

            m_Type = String.Empty

        End If

        If m_DisplayName Is Nothing = True Then

            m_DisplayName = String.Empty

        End If

        If m_LexisNexisIdentifier Is Nothing = True Then

            m_LexisNexisIdentifier = String.Empty

        End If

    End Sub

#End Region

End Class

#End Region

#Region "HistoryView class"

'''<summary>
'''The HistoryView class describes the display view of a client history entry.
'''</summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Serializable()> _
Public Class HistoryView
    Inherits InsObject

    'class members
    <DataField("client_id")> _
    <DataMember(name:="ClientId", EmitDefaultValue:=False)> _
    Protected m_ClientId As Integer

    <DataField("dscr")> _
    <DataMember(name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String

    ''' <summary>
    ''' This member has a DataMember name but, unlike the other members of this view, no DataField
    ''' column name.
    ''' </summary>
    <DataMember(name:="UsersId", EmitDefaultValue:=False)> _
    Protected m_UsersId As Integer

    <DataField("login_name")> _
    <DataMember(name:="UserLoginName", EmitDefaultValue:=False)> _
    Protected m_UserLoginName As String

    <DataField("pcadded_date", True)> _
    <DataMember(name:="PCAddedDate", EmitDefaultValue:=False)> _
    Protected m_pcAddedDate As Nullable(Of DateTime)

    Public Sub New()

        ' The added date starts as a fixed early date rather than Nothing, so a new view reports
        ' HasValue True. A deserialized copy whose sender omitted the member keeps Nothing, since
        ' this constructor does not run during deserialization.
        m_pcAddedDate = New Date(1800, 1, 1, 0, 0, 0, 0)

    End Sub

    Public ReadOnly Property ClientId As Integer
        Get
            Return Me.m_ClientId
        End Get
    End Property

    Public ReadOnly Property Description As String
        Get
            Return Me.m_Description
        End Get
    End Property

    Public ReadOnly Property UsersId As Integer
        Get
            Return Me.m_UsersId
        End Get
    End Property

    Public ReadOnly Property UserLoginName As String
        Get
            Return Me.m_UserLoginName
        End Get
    End Property

    Public Property PCAddedDate As Nullable(Of DateTime)
        Get
            Return Me.m_pcAddedDate
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' This is the one writable property among these views. Writes go through the inherited
            ' SetFieldValue with the property name rather than assigning the field directly.
            Me.SetFieldValue(Of Nullable(Of DateTime))(Me.m_pcAddedDate, value, "PCAddedDate", False)
        End Set
    End Property

#Region "DataContract Helper Methods"

    ' additional OnSerializing attributed method to
    ' handle String empty values for "unknown" String fields
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' Description is the only string handled by these callbacks; UserLoginName is written as
        ' it stands. Description has no constructor default, so on a fresh view it is Nothing, and
        ' serializing the view leaves it String.Empty afterwards.
        If String.IsNullOrWhiteSpace(m_Description) = True Then

            m_Description = Nothing

        End If

    End Sub

    ' Helper method to convert null String values back to empty String
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' Restores String.Empty after writing. A Description that was already Nothing before
        ' serializing also ends up empty here.
        If m_Description Is Nothing = True Then

            m_Description = String.Empty

        End If

    End Sub

    ' Helper method to deserialized null String values to an empty String
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' A Description missing from the input arrives as Nothing and becomes String.Empty. This
        ' matches the state the serializing callbacks leave behind on the sending side.
        If m_Description Is Nothing = True Then

            m_Description = String.Empty

        End If

    End Sub

#End Region

End Class

#End Region

#Region "ClaimTransactionView class"

'''<summary>
'''The ClaimTransactionView class describes the display view of a claim transaction.
'''</summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Serializable()> _
Public Class ClaimTransactionView
    Inherits InsObject

    ' Class Members
    <DataField("amount")> _
    <DataMember(name:="Amount", EmitDefaultValue:=False)> _
    Protected m_Amount As Decimal

    ''' <summary>
    ''' A DateTime equal to DateTime.MinValue counts as the default, so EmitDefaultValue False omits
    ''' it and the reader gets MinValue back. An unset CheckDate or EffectiveDate therefore
    ''' round-trips as MinValue.
    ''' </summary>
    <DataField("check_date")> _
    <DataMember(name:="CheckDate", EmitDefaultValue:=False)> _
    Protected m_CheckDate As DateTime

    <DataField("check_number")> _
    <DataMember(name:="CheckNumber", EmitDefaultValue:=False)> _
    Protected m_CheckNumber As String

    <DataField("claimant_num")> _
    <DataMember(name:="ClaimantNumber", EmitDefaultValue:=False)> _
    Protected m_ClaimantNumber As Integer

    <DataField("claimcontrol_id")> _
    <DataMember(name:="ClaimControlId", EmitDefaultValue:=False)> _
    Protected m_ClaimControlId As Integer

    <DataField("claimfeature_num")> _
    <DataMember(name:="ClaimFeatureNumber", EmitDefaultValue:=False)> _
    Protected m_ClaimFeatureNumber As Integer

    <DataField("claim_number")> _
    <DataMember(name:="ClaimNumber", EmitDefaultValue:=False)> _
    Protected m_ClaimNumber As String

    <DataField("claimtransaction_num")> _
    <DataMember(name:="ClaimTransactionNumber", EmitDefaultValue:=False)> _
    Protected m_ClaimTransactionNumber As Integer

    <DataField("claimtransactiontype_id")> _
    <DataMember(name:="ClaimTransactionTypeId", EmitDefaultValue:=False)> _
    Protected m_ClaimTransactionTypeId As Integer

    <DataField("client_id")> _
    <DataMember(name:="ClientId", EmitDefaultValue:=False)> _
    Protected m_ClientId As Integer

    <DataField("dscr")> _
    <DataMember(name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String

    <DataField("dscr2")> _
    <DataMember(name:="Description2", EmitDefaultValue:=False)> _
    Protected m_Description2 As String

    <DataField("eff_date")> _
    <DataMember(name:="EffectiveDate", EmitDefaultValue:=False)> _
    Protected m_EffectiveDate As DateTime

    <DataField("policy_id")> _
    <DataMember(name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer

    <DataField("policy")> _
    <DataMember(name:="PolicyNumber", EmitDefaultValue:=False)> _
    Protected m_PolicyNumber As String

    <DataField("claim_transaction_user_login_name")> _
    <DataMember(name:="UserLoginName", EmitDefaultValue:=False)> _
    Protected m_UserLoginName As String

    ''' <summary>
    ''' The six string members set to String.Empty here are exactly the six the callbacks below
    ''' normalize. The amount, numbers, ids and dates keep their type defaults.
    ''' </summary>
    Public Sub New()

        'set default values
        m_CheckNumber = String.Empty
        m_ClaimNumber = String.Empty
        m_Description = String.Empty
        m_Description2 = String.Empty
        m_PolicyNumber = String.Empty
        m_UserLoginName = String.Empty

    End Sub

    ''' <summary>
    ''' A zero Amount is also dropped from the output by EmitDefaultValue False. The reader still
    ''' sees 0, because a Decimal defaults to zero.
    ''' </summary>
    Public ReadOnly Property Amount As Decimal
        Get
            Return Me.m_Amount
        End Get
    End Property

    Public ReadOnly Property CheckDate As DateTime
        Get
            Return Me.m_CheckDate
        End Get
    End Property

    Public ReadOnly Property CheckNumber As String
        Get
            Return Me.m_CheckNumber
        End Get
    End Property

    Public ReadOnly Property ClaimantNumber As Integer
        Get
            Return Me.m_ClaimantNumber
        End Get
    End Property

    Public ReadOnly Property ClaimControlId As Integer
        Get
            Return Me.m_ClaimControlId
        End Get
    End Property

    Public ReadOnly Property ClaimFeatureNumber As Integer
        Get
            Return Me.m_ClaimFeatureNumber
        End Get
    End Property

    Public ReadOnly Property ClaimNumber As String
        Get
            Return Me.m_ClaimNumber
        End Get
    End Property

    Public ReadOnly Property ClaimTransactionNumber As Integer
        Get
            Return Me.m_ClaimTransactionNumber
        End Get
    End Property

    Public ReadOnly Property ClaimTransactionTypeId As Integer
        Get
            Return Me.m_ClaimTransactionTypeId
        End Get
    End Property

    Public ReadOnly Property ClientId As Integer
        Get
            Return Me.m_ClientId
        End Get
    End Property

    Public ReadOnly Property Description As String
        Get
            Return Me.m_Description
        End Get
    End Property

    Public ReadOnly Property Description2 As String
        Get
            Return Me.m_Description2
        End Get
    End Property

    Public ReadOnly Property EffectiveDate As DateTime
        Get
            Return Me.m_EffectiveDate
        End Get
    End Property

    Public ReadOnly Property PolicyId As Integer
        Get
            Return Me.m_PolicyId
        End Get
    End Property

    Public ReadOnly Property PolicyNumber As String
        Get
            Return Me.m_PolicyNumber
        End Get
    End Property

    Public ReadOnly Property UserLoginName As String
        Get
            Return Me.m_UserLoginName
        End Get
    End Property


#Region "DataContract Helper Methods"

    ' additional OnSerializing attributed method to
    ' handle String empty values for "unknown" String fields
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' Each of the six strings that is Nothing, empty or whitespace becomes Nothing so it is
        ' omitted. For example, a check number of two spaces produces no CheckNumber element.
        If String.IsNullOrWhiteSpace(m_CheckNumber) = True Then

            m_CheckNumber = Nothing

        End If

        If String.IsNullOrWhiteSpace(m_ClaimNumber) = True Then

            m_ClaimNumber = Nothing

        End If

        If String.IsNullOrWhiteSpace(m_Description) = True Then

            m_Description = Nothing

        End If

        If String.IsNullOrWhiteSpace(m_Description2) = True Then

            m_Description2 = Nothing

        End If

        If String.IsNullOrWhiteSpace(m_PolicyNumber) = True Then

            m_PolicyNumber = Nothing

        End If

        If String.IsNullOrWhiteSpace(m_UserLoginName) = True Then

            m_UserLoginName = Nothing

        End If

    End Sub

    ' Helper method to convert null String values back to empty String
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' Undoes, field by field, the Nothing values set just before writing. A field that held
        ' only spaces comes back as String.Empty, not its original text.
        If m_CheckNumber Is Nothing = True Then

            m_CheckNumber = String.Empty

        End If

        If m_ClaimNumber Is Nothing = True Then

            m_ClaimNumber = String.Empty

        End If

        If m_Description Is Nothing = True Then

            m_Description = String.Empty

        End If

        If m_Description2 Is Nothing = True Then

            m_Description2 = String.Empty

        End If

        If m_PolicyNumber Is Nothing = True Then

            m_PolicyNumber = String.Empty

        End If

        If m_UserLoginName Is Nothing = True Then

            m_UserLoginName = String.Empty

        End If

    End Sub

    ' Helper method to deserialized null String values to an empty String
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' The copy read from the input gets String.Empty for every one of the six strings the
        ' sender omitted. Its properties then match what the constructor would have given.
        If m_CheckNumber Is Nothing = True Then

            m_CheckNumber = String.Empty

        End If

        If m_ClaimNumber Is Nothing = True Then

            m_ClaimNumber = String.Empty

        End If

        If m_Description Is Nothing = True Then

            m_Description = String.Empty

        End If

        If m_Description2 Is Nothing = True Then

            m_Description2 = String.Empty

        End If

        If m_PolicyNumber Is Nothing = True Then

            m_PolicyNumber = String.Empty

        End If

        If m_UserLoginName Is Nothing = True Then

            m_UserLoginName = String.Empty

        End If

    End Sub

#End Region

End Class

#End Region

#Region "ClaimView class"

'''<summary>
'''The ClaimView class describes the display view of a claim.
'''</summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(ClaimTransactionView))> _
<Serializable()> _
Partial Public Class ClaimView
    Inherits InsObject

    'class members
    <DataField("client_id")> _
    <DataMember(name:="ClientId", EmitDefaultValue:=False)> _
    Protected m_ClientId As Integer

    <DataField("policy_id")> _
    <DataMember(name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer

    <DataField("policy")> _
    <DataMember(name:="PolicyNumber", EmitDefaultValue:=False)> _
    Protected m_PolicyNumber As String

    <DataField("claimcontrol_id")> _
    <DataMember(name:="ClaimControlId", EmitDefaultValue:=False)> _
    Protected m_ClaimControlId As Integer

    <DataField("loss_date")> _
    <DataMember(name:="LossDate", EmitDefaultValue:=False)> _
    Protected m_LossDate As DateTime

    <DataField("claim_number")> _
    <DataMember(name:="ClaimNumber", EmitDefaultValue:=False)> _
    Protected m_ClaimNumber As String

    <DataField("dscr")> _
    <DataMember(name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String

    <DataField("claimcontrolstatus_id")> _
    <DataMember(name:="ClaimControlStatusId", EmitDefaultValue:=False)> _
    Protected m_ClaimControlStatusId As Integer
    ''' <summary>
    ''' Unlike the other members, this one is Private and has no DataField column name. A view whose
    ''' Transactions property was never read keeps this field as Nothing and, with EmitDefaultValue
    ''' False, writes no Transactions element. KnownType on the class lets the serializer accept
    ''' ClaimTransactionView items here.
    ''' </summary>
    <DataMember(Name:="Transactions", EmitDefaultValue:=False)>
    Private m_Transactions As InsCollection(Of ClaimTransactionView)

    ''' <summary>
    ''' Initializes a default instance of <see cref="ClaimView"/> object
    ''' </summary>
    Public Sub New()

        ' initialize the default Object values
        m_PolicyNumber = String.Empty
        ' Together with the line above, this sets defaults for exactly the three strings the
        ' callbacks handle. m_Transactions is left Nothing for the lazy getter.
        m_ClaimNumber = String.Empty
        m_Description = String.Empty

    End Sub

    Public ReadOnly Property ClientId As Integer
        Get
            Return Me.m_ClientId
        End Get
    End Property

    Public ReadOnly Property PolicyId As Integer
        Get
            Return Me.m_PolicyId
        End Get
    End Property

    Public ReadOnly Property PolicyNumber As String
        Get
            Return Me.m_PolicyNumber
        End Get
    End Property

    Public ReadOnly Property ClaimControlId As Integer
        Get
            Return Me.m_ClaimControlId
        End Get
    End Property

    Public ReadOnly Property LossDate As DateTime
        Get
            Return Me.m_LossDate
        End Get
    End Property

    Public ReadOnly Property LossDateText As String
        Get
            ' A loss recorded at midnight shows only the short date, while one at 14:30 shows the
            ' date and time. Both forms use the current culture's formatting.
            Return If(Me.m_LossDate.TimeOfDay = TimeSpan.Zero, Me.m_LossDate.ToShortDateString(), Me.m_LossDate.ToString())
        End Get
    End Property

    Public ReadOnly Property ClaimNumber As String
        Get
            Return Me.m_ClaimNumber
        End Get
    End Property

    Public ReadOnly Property Description As String
        Get
            Return Me.m_Description
        End Get
    End Property

    Public ReadOnly Property ClaimControlStatusId As Integer
        Get
            Return Me.m_ClaimControlStatusId
        End Get
    End Property

    Public ReadOnly Property ClaimControlStatus As String
        Get
            ' The stored id is cast to the ClaimControlStatus enum, and the GetDescription
            ' extension supplies the returned text.
            Return CType(Me.m_ClaimControlStatusId, Enums.Claims.ClaimControlStatus).GetDescription
        End Get
    End Property

    Public ReadOnly Property Transactions As InsCollection(Of ClaimTransactionView)
        Get
            'initialize collection if needed -
            'this delay loading allows the FromDataReader method to check
            'for the existance of the collection property in the data before
            'trying to set it not loading the full property initially allows
            'the value to be set as readonly
            If Me.m_Transactions Is Nothing = True Then

                ' The new collection is stored in the field, so every later read returns this same
                ' instance. Items added through it are kept and serialized with the view.
                Me.m_Transactions = New InsCollection(Of ClaimTransactionView)(False)

            End If

            Return DirectCast(Me.m_Transactions, InsCollection(Of ClaimTransactionView))

        End Get
    End Property

#Region "DataContract Helper Methods"

    ' additional OnSerializing attributed method to
    ' handle String empty values for "unknown" String fields
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' Blanks PolicyNumber, ClaimNumber and Description for omission. The Transactions
        ' collection is written as it stands, and each ClaimTransactionView inside it runs its own
        ' serialization callbacks.
        If String.IsNullOrWhiteSpace(m_PolicyNumber) = True Then

            m_PolicyNumber = Nothing

        End If

        If String.IsNullOrWhiteSpace(m_ClaimNumber) = True Then

            m_ClaimNumber = Nothing

        End If

        If String.IsNullOrWhiteSpace(m_Description) = True Then

            m_Description = Nothing

        End If

    End Sub

    ' Helper method to convert null String values back to empty String
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' Restores the three strings to String.Empty once writing is done, so the instance reads
        ' the same as before serializing apart from blank text becoming empty.
        If m_PolicyNumber Is Nothing = True Then

            m_PolicyNumber = String.Empty

        End If

        If m_ClaimNumber Is Nothing = True Then

            m_ClaimNumber = String.Empty

        End If

        If m_Description Is Nothing = True Then

            m_Description = String.Empty

        End If

    End Sub

    ' Helper method to deserialized null String values to an empty String
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' Gives a received claim view String.Empty for any of its three strings the sender left
        ' out.
        If m_PolicyNumber Is Nothing = True Then

            m_PolicyNumber = String.Empty

        End If

        If m_ClaimNumber Is Nothing = True Then

            m_ClaimNumber = String.Empty

        End If

        If m_Description Is Nothing = True Then

            m_Description = String.Empty

        End If

    End Sub

#End Region

End Class

#End Region

#Region "ContactView class"

'''<summary>
'''The ContactView class describes the display view of a client contact.
'''</summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Serializable()> _
Public Class ContactView
    Inherits InsObject

    'class members
    <DataField("client_id")> _
    <DataMember(name:="ClientId", EmitDefaultValue:=False)> _
    Protected m_ClientId As Integer

    <DataField("dscr")> _
    <DataMember(name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String

    ''' <summary>
    ''' The five display members have no DataField column names, unlike ClientId and Description. In
    ''' the code here they are set only by the constructor or by deserialization.
    ''' </summary>
    <DataMember(name:="DisplayAddress", EmitDefaultValue:=False)> _
    Protected m_DisplayAddress As String

    <DataMember(name:="DisplayEmail", EmitDefaultValue:=False)> _
    Protected m_DisplayEmail As String

    <DataMember(name:="DisplayName", EmitDefaultValue:=False)> _
    Protected m_DisplayName As String

    <DataMember(name:="DisplayNumber", EmitDefaultValue:=False)> _
    Protected m_DisplayNumber As String

    <DataMember(name:="DisplayPhone", EmitDefaultValue:=False)> _
    Protected m_DisplayPhone As String

    ''' <summary>
    ''' Initializes a default instances of the <see cref="ContactView" /> object    
    ''' </summary>    
    Public Sub New(ByVal clientId As Integer, ByVal description As String, ByVal displayAddress As String, ByVal displayEmail As String,
                       ByVal displayName As String, ByVal displayNumber As String, ByVal displayPhone As String)

        'default values
        m_ClientId = clientId
        ' Every member comes straight from the arguments, with no empty-string defaults, so a
        ' Nothing argument stays Nothing until the first serialization turns it into String.Empty.
        ' There is no parameterless constructor, so each caller supplies all seven values.
        m_Description = description
        m_DisplayAddress = displayAddress
        m_DisplayEmail = displayEmail
        m_DisplayName = displayName
        m_DisplayNumber = displayNumber
        m_DisplayPhone = displayPhone
    End Sub

    Public ReadOnly Property ClientId As Integer
        Get
            Return Me.m_ClientId
        End Get
    End Property

    Public ReadOnly Property Description As String
        Get
            Return Me.m_Description
        End Get
    End Property

    Public ReadOnly Property DisplayAddress As String
        Get
            Return Me.m_DisplayAddress
        End Get
    End Property

    Public ReadOnly Property DisplayEmail As String
        Get
            Return Me.m_DisplayEmail
        End Get
    End Property

    Public ReadOnly Property DisplayName As String
        Get
            Return Me.m_DisplayName
        End Get
    End Property

    Public ReadOnly Property DisplayNumber As String
        Get
            Return Me.m_DisplayNumber
        End Get
    End Property

    Public ReadOnly Property DisplayPhone As String
        Get
            Return Me.m_DisplayPhone
        End Get
    End Property

#Region "DataContract Helper Methods"

    ' additional OnSerializing attributed method to
    ' handle String empty values for "unknown" String fields
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' All six strings are handled. ClientId, the only number, is omitted from the output when
        ' it is 0.
        If String.IsNullOrWhiteSpace(m_Description) = True Then

            m_Description = Nothing

        End If

        If String.IsNullOrWhiteSpace(m_DisplayAddress) = True Then

            m_DisplayAddress = Nothing

        End If
        If String.IsNullOrWhiteSpace(m_DisplayEmail) = True Then

            m_DisplayEmail = Nothing

        End If
        If String.IsNullOrWhiteSpace(m_DisplayName) = True Then

            m_DisplayName = Nothing

        End If
        If String.IsNullOrWhiteSpace(m_DisplayNumber) = True Then

            m_DisplayNumber = Nothing

        End If
        If String.IsNullOrWhiteSpace(m_DisplayPhone) = True Then

            m_DisplayPhone = Nothing

        End If

    End Sub

    ' Helper method to convert null String values back to empty String
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' After writing, any of the six strings set to Nothing above, or passed as Nothing to the
        ' constructor, becomes String.Empty.
        If m_Description Is Nothing = True Then

            m_Description = String.Empty

        End If

        If m_DisplayAddress Is Nothing = True Then

            m_DisplayAddress = String.Empty

        End If
        If m_DisplayEmail Is Nothing = True Then

            m_DisplayEmail = String.Empty

        End If
        If m_DisplayName Is Nothing = True Then

            m_DisplayName = String.Empty

        End If
        If m_DisplayNumber Is Nothing = True Then

            m_DisplayNumber = String.Empty

        End If
        If m_DisplayPhone Is Nothing = True Then

            m_DisplayPhone = String.Empty

        End If

    End Sub

    ' Helper method to deserialized null String values to an empty String
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' A received contact gets String.Empty for every omitted string, so none of its display
        ' properties returns Nothing.
        If m_Description Is Nothing = True Then

            m_Description = String.Empty

        End If

        If m_DisplayAddress Is Nothing = True Then

            m_DisplayAddress = String.Empty

        End If
        If m_DisplayEmail Is Nothing = True Then

            m_DisplayEmail = String.Empty

        End If
        If m_DisplayName Is Nothing = True Then

            m_DisplayName = String.Empty

        End If
        If m_DisplayNumber Is Nothing = True Then

            m_DisplayNumber = String.Empty

        End If
        If m_DisplayPhone Is Nothing = True Then

            m_DisplayPhone = String.Empty

        End If

    End Sub

#End Region

End Class

#End Region

#Region "DetailView class"

<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(AccountView))> _
<KnownType(GetType(PolicyView))> _
<KnownType(GetType(InvoiceView))> _
<KnownType(GetType(InstallmentView))> _
<KnownType(GetType(PaymentView))> _
<KnownType(GetType(ClaimView))> _
<KnownType(GetType(ContactView))> _
<KnownType(GetType(HistoryView))> _
<Serializable()> _
Partial Public Class DetailView
    Inherits InsObject
    ''' <summary>
    ''' Each collection starts as Nothing and is created by its property on first read. These fields
    ''' carry no DataMember attribute, so the data-contract serializer does not write them.
    ''' </summary>
    Private m_Accounts As InsCollection(Of AccountView)
    Private m_Contacts As InsCollection(Of ContactView)
    Private m_History As InsCollection(Of HistoryView)
    Private m_Policies As InsCollection(Of PolicyView)

    ''' <summary>
    ''' Initializes a default instance of <see cref="DetailView"/> object
    ''' </summary>
    Public Sub New()

    End Sub

    Public ReadOnly Property Accounts As InsCollection(Of AccountView)
        Get
            'initialize collection if needed -
            'this delay loading allows the FromDataReader method to check
            'for the existance of the collection property in the data before
            'trying to set it not loading the full property initially allows
            'the value to be set as readonly
            If Me.m_Accounts Is Nothing = True Then

                ' This collection is created with the parameterless InsCollection constructor,
                ' whereas Policies, Contacts and History pass False.
                Me.m_Accounts = New InsCollection(Of AccountView)

            End If

            Return DirectCast(Me.m_Accounts, InsCollection(Of AccountView))
        End Get
    End Property

    ''' <summary>
    ''' Policies, Contacts and History follow the same lazy pattern. The first read creates and
    ''' stores the collection, so callers can add items without a setter, and repeated reads return
    ''' the same instance.
    ''' </summary>
    Public ReadOnly Property Policies As InsCollection(Of PolicyView)
        Get
            'initialize collection if needed -
            'this delay loading allows the FromDataReader method to check
            'for the existance of the collection property in the data before
            'trying to set it not loading the full property initially allows
            'the value to be set as readonly
            If Me.m_Policies Is Nothing = True Then

                Me.m_Policies = New InsCollection(Of PolicyView)(False)

            End If

            Return DirectCast(Me.m_Policies, InsCollection(Of PolicyView))
        End Get
    End Property

    Public ReadOnly Property Contacts As InsCollection(Of ContactView)
        Get
            'initialize collection if needed -
            'this delay loading allows the FromDataReader method to check
            'for the existance of the collection property in the data before
            'trying to set it not loading the full property initially allows
            'the value to be set as readonly
            If Me.m_Contacts Is Nothing = True Then

                Me.m_Contacts = New InsCollection(Of ContactView)(False)

            End If

            Return DirectCast(Me.m_Contacts, InsCollection(Of ContactView))
        End Get
    End Property

    Public ReadOnly Property History As InsCollection(Of HistoryView)
        Get
            'initialize collection if needed -
            'this delay loading allows the FromDataReader method to check
            'for the existance of the collection property in the data before
            'trying to set it not loading the full property initially allows
            'the value to be set as readonly
            If Me.m_History Is Nothing = True Then

                Me.m_History = New InsCollection(Of HistoryView)(False)

            End If

            Return DirectCast(Me.m_History, InsCollection(Of HistoryView))
        End Get
    End Property

#Region "DataContract Helper Methods"

    ' additional OnSerializing attributed method to
    ' handle String empty values for "unknown" String fields
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub

    ' Helper method to convert null String values back to empty String
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    ' Helper method to deserialized null String values to an empty String
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub

#End Region

End Class

#End Region

#Region "AccountView class"

'''<summary>
'''The AccountView class describes the display view of a billing account.
'''</summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/ClientInformation/")> _
<Serializable()> _
<CLSCompliant(True)> _
<DataTable("Connection_Diamond", "BillingAccount", "billingaccount_id", "billingaccount_id")> _
<DataFieldMissing("added_date")> _
Public Class AccountView
    Inherits InsTableObject

    'class members
    <DataField("billingaccount_id", True)> _
    <DataMember(name:="BillingAccountId", EmitDefaultValue:=False)> _
    Protected m_BillingAccountId As Integer

    ''' <summary>
    ''' This view's data contract uses a namespace ending in ClientInformation/, unlike the other
    ''' views here, so its serialized members are qualified differently. Every DataField in this
    ''' class passes True as its second argument.
    ''' </summary>
    <DataField("billingaccountrebalance", True)> _
    <DataMember(name:="BillingAccountRebalance", EmitDefaultValue:=False)> _
    Protected m_BillingAccountRebalance As Short

    <DataField("client_id", True)> _
    <DataMember(name:="ClientId", EmitDefaultValue:=False)> _
    Protected m_ClientId As Integer

    <DataField("current_outstanding", True)> _
    <DataMember(name:="CurrentOutstanding", EmitDefaultValue:=False)> _
    Protected m_CurrentOutstanding As Decimal

    <DataField("display_address", True)> _
    <DataMember(name:="DisplayAddress", EmitDefaultValue:=False)> _
    Protected m_DisplayAddress As String

    <DataField("display_name", True)> _
    <DataMember(name:="DisplayName", EmitDefaultValue:=False)> _
    Protected m_DisplayName As String

    <DataField("loan_number", True)> _
    <DataMember(name:="LoanNumber", EmitDefaultValue:=False)> _
    Protected m_LoanNumber As String

    <DataField("statuscode_id", True)> _
    <DataMember(name:="StatusCodeId", EmitDefaultValue:=False)> _
    Protected m_StatusCodeId As Integer

    ''' <summary>
    ''' Only DisplayAddress and DisplayName get String.Empty; LoanNumber starts as Nothing. An empty
    ''' string is not a default value, so it is still written, while a Nothing LoanNumber is
    ''' omitted. With no serialization callbacks in this class, a received copy keeps Nothing for
    ''' any string the sender omitted.
    ''' </summary>
    Public Sub New()

        'set default values
        m_DisplayAddress = String.Empty
        m_DisplayName = String.Empty

    End Sub

    Public ReadOnly Property BillingAccountId As Integer
        Get
            Return Me.m_BillingAccountId
        End Get
    End Property

    Public ReadOnly Property BillingAccountRebalance As Short
        Get
            Return Me.m_BillingAccountRebalance
        End Get
    End Property

    Public ReadOnly Property ClientId As Integer
        Get
            Return Me.m_ClientId
        End Get
    End Property

    Public ReadOnly Property CurrentOutstanding As Decimal
        Get
            Return Me.m_CurrentOutstanding
        End Get
    End Property

    Public ReadOnly Property DisplayAddress As String
        Get
            Return Me.m_DisplayAddress
        End Get
    End Property

    Public ReadOnly Property DisplayName As String
        Get
            Return Me.m_DisplayName
        End Get
    End Property

    Public ReadOnly Property LoanNumber As String
        Get
            Return Me.m_LoanNumber
        End Get
    End Property

    Public ReadOnly Property StatusCodeId As Integer
        Get
            Return Me.m_StatusCodeId
        End Get
    End Property

End Class

#End Region
End Namespace
