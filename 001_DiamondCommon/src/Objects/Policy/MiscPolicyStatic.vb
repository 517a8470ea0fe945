' Holds policy summary values read from a select statement, such as image numbers, pending and
' quote image flags, status and transaction descriptions, display name and pay plan, together with
' four agency and producer collections. Each property setter writes its backing field through the
' inherited SetFieldValue, and the collection getters create an empty collection the first time
' they are read. Children registers the four collections by name with a getter and a setter, so
' code that walks an object's children can reach them. Before serialization, the callbacks set
' whitespace strings and empty financial collections to Nothing so they are left out. Afterwards,
' and after deserialization, they put empty strings and empty collections back.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    <Serializable()>
    <DataContract(Name:="MiscPolicyStatic", namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Diamond.Common.Enums.StatusCode))>
    <DataTable("connection_company", "", "", New String() {""})>
    Partial Public Class MiscPolicyStatic
        Inherits InsObject

        'Misc Fields from a Select Statement
        <DataField("pending_image_exists")>
        <DataMember(Name:="PendingImageExists", EmitDefaultValue:=False)>
        Protected m_PendingImageExists As Boolean

        ''' <summary>
        ''' EmitDefaultValue:=False leaves Integer members at 0 and Boolean members at False out of
        ''' the serialized output, so the receiver gets the type default anyway. An image number of
        ''' 0 therefore arrives as 0.
        ''' </summary>
        <DataField("next_image_num")>
        <DataMember(Name:="NextImageNum", EmitDefaultValue:=False)>
        Protected m_NextImageNum As Integer

        <DataField("previous_image_num")>
        <DataMember(Name:="PreviousImageNum", EmitDefaultValue:=False)>
        Protected m_PreviousImageNum As Integer

        ''' <summary>
        ''' The String.Empty initializers run only when the object is built by a constructor.
        ''' DataContract and binary deserialization skip constructors, so the OnDeserialized
        ''' callback has to put these defaults back.
        ''' </summary>
        <DataField("transtype_dscr")>
        <DataMember(Name:="TransTypeDescription", EmitDefaultValue:=False)>
        Protected m_TransTypeDescription As String = String.Empty

        <DataField("statuscode_dscr")>
        <DataMember(Name:="StatusCodeDescription", EmitDefaultValue:=False)>
        Protected m_StatusCodeDescription As String = String.Empty

        <DataField("display_name")>
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        Protected m_DisplayName As String = String.Empty

        <DataField("can_view_policy")>
        <DataMember(Name:="CanViewPolicy", EmitDefaultValue:=False)>
        Protected m_CanViewPolicy As Boolean

        <DataField("underwriting_image_exists")>
        <DataMember(Name:="UnderwritingImageExists", EmitDefaultValue:=False)>
        Protected m_UnderwritingImageExists As Boolean

        <DataField("pending_user_name")>
        <DataMember(Name:="PendingUserName", EmitDefaultValue:=False)>
        Protected m_PendingUserName As String = String.Empty

        <DataField("pending_transtype_dscr")>
        <DataMember(Name:="PendingTransTypeDescription", EmitDefaultValue:=False)>
        Protected m_PendingTransTypeDescription As String = String.Empty

        <DataField("pending_underwriting_image_exists")>
        <DataMember(Name:="PendingUnderwritingImageExists", EmitDefaultValue:=False)>
        Protected m_PendingUnderwritingImageExists As Boolean

        ''' <summary>
        ''' The DataField argument is the literal name the column attribute carries; it differs from
        ''' the property name here and in several other fields, so match on the attribute value, not
        ''' the member name, when the query changes.
        ''' </summary>
        <DataField("quote_isratedoosimage")>
        <DataMember(Name:="QuoteIsRatedOOSImage", EmitDefaultValue:=False)>
        Protected m_QuoteIsRatedOOSImage As Boolean

        ''' <summary>
        ''' Indicates whether the policy has reinstated from a cancelled status or not, typically in the case of non-payment
        ''' </summary>
        <DataField("policy_hasreinstatedwithlapse")>
        <DataMember(Name:="PolicyHasReinstatedWithLapse", EmitDefaultValue:=False)>
        Protected m_PolicyHasReinstatedWithLapse As Boolean

        ''' <summary>
        ''' Status is carried as a string here even though the class declares the StatusCode enum as
        ''' a known type; an all-whitespace value is sent as absent and comes back as an empty
        ''' string.
        ''' </summary>
        <DataField("statuscode")>
        <DataMember(Name:="StatusCodeString", EmitDefaultValue:=False)>
        Protected m_StatusCodeString As String = String.Empty

        ''' <summary>
        ''' This cache is not a DataMember and is marked NonSerialized, so it is never written.
        ''' After deserialization it is Nothing, and the Children getter rebuilds it on first
        ''' access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of MiscPolicyStatic)

        <DataField("dscr")>
        <DataMember(Name:="CurrentPayPlanDscr", EmitDefaultValue:=False)>
        Protected m_CurrentPayPlanDscr As String = String.Empty

        <DataField("quote_image_exists")>
        <DataMember(Name:="QuoteImageExists", EmitDefaultValue:=False)>
        Protected m_QuoteImageExists As Boolean

        <DataField("quote_user_name")>
        <DataMember(Name:="QuoteUserName", EmitDefaultValue:=False)>
        Protected m_QuoteUserName As String = String.Empty

        <DataField("quote_transtype_dscr")>
        <DataMember(Name:="QuoteTransTypeDescription", EmitDefaultValue:=False)>
        Protected m_QuoteTransTypeDescription As String = String.Empty

        <DataField("pendingquoteimage_num")>
        <DataMember(Name:="PendingQuoteImageNum", EmitDefaultValue:=False)>
        Protected m_PendingQuoteImageNum As Integer
        ''' <summary>
        ''' These four collections have no DataField attribute, so they are not filled from select
        ''' columns the way the scalar fields are. They travel only as data members.
        ''' </summary>
        <DataMember(Name:="Agencies", EmitDefaultValue:=False)>
        Protected m_Agencies As InsCollection(Of Transactions.Agency)
        <DataMember(Name:="AgencyProducers", EmitDefaultValue:=False)>
        Protected m_AgencyProducers As InsCollection(Of Transactions.AgencyProducer)
        <DataMember(Name:="FinancialAgencies", EmitDefaultValue:=False)>
        Protected m_FinancialAgencies As InsCollection(Of Transactions.Agency)
        <DataMember(Name:="FinancialAgencyProducers", EmitDefaultValue:=False)>
        Protected m_FinancialAgencyProducers As InsCollection(Of Transactions.AgencyProducer)

#Region " Public Properties "

        Public Property PendingImageExists As Boolean
            Get
                Return m_PendingImageExists
            End Get
            Set(value As Boolean)
                ' The property name is passed as a string literal, so renaming the property leaves
                ' this argument unchanged unless it is edited too. All scalar setters pass True as
                ' the last argument.
                SetFieldValue(Of Boolean)(m_PendingImageExists, value, "PendingImageExists", True)
            End Set
        End Property

        Public Property NextImageNum As Integer
            Get
                Return m_NextImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_NextImageNum, value, "NextImageNum", True)
            End Set
        End Property

        Public Property PreviousImageNum As Integer
            Get
                Return m_PreviousImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PreviousImageNum, value, "PreviousImageNum", True)
            End Set
        End Property

        Public Property TransTypeDescription As String
            Get
                Return m_TransTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TransTypeDescription, value, "TransTypeDescription", True)
            End Set
        End Property

        Public Property StatusCodeDescription As String
            Get
                Return m_StatusCodeDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_StatusCodeDescription, value, "StatusCodeDescription", True)
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DisplayName, value, "DisplayName", True)
            End Set
        End Property

        Public Property CanViewPolicy As Boolean
            Get
                Return m_CanViewPolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_CanViewPolicy, value, "CanViewPolicy", True)
            End Set
        End Property

        Public Property UnderwritingImageExists As Boolean
            Get
                Return m_UnderwritingImageExists
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_UnderwritingImageExists, value, "UnderwritingImageExists", True)
            End Set
        End Property

        Public Property PendingUserName As String
            Get
                Return m_PendingUserName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PendingUserName, value, "PendingUserName", True)
            End Set
        End Property

        Public Property PendingTransTypeDescription As String
            Get
                Return m_PendingTransTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PendingTransTypeDescription, value, "PendingTransTypeDescription", True)
            End Set
        End Property

        Public Property PendingUnderwritingImageExists As Boolean
            Get
                Return m_PendingUnderwritingImageExists
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PendingUnderwritingImageExists, value, "PendingUnderwritingImageExists", True)
            End Set
        End Property

        Public Property QuoteIsRatedOOSImage As Boolean
            Get
                Return m_QuoteIsRatedOOSImage
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_QuoteIsRatedOOSImage, value, "QuoteIsRatedOOSImage", True)
            End Set
        End Property

        Public Property PolicyHasReinstatedWithLapse As Boolean
            Get
                Return m_PolicyHasReinstatedWithLapse
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_PolicyHasReinstatedWithLapse, value, "PolicyHasReinstatedWithLapse", True)
            End Set
        End Property

        Public Property StatusCodeString As String
            Get
                Return m_StatusCodeString
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_StatusCodeString, value, "StatusCodeString", True)
            End Set
        End Property

        Public Overloads Property Agencies As InsCollection(Of Transactions.Agency)
            Get
                ' The getter creates and stores an empty collection the first time it is read, so
                ' it does not return Nothing. Even a read changes the object's state when the
                ' field was unset.
                If m_Agencies Is Nothing Then m_Agencies = New InsCollection(Of Transactions.Agency)
                Return m_Agencies
            End Get
            Set(ByVal value As InsCollection(Of Transactions.Agency))
                ' Collection setters pass False where the scalar setters pass True. Assigning
                ' Nothing is accepted, and the next read of the getter then replaces it with a
                ' fresh empty collection.
                SetFieldValue(Of InsCollection(Of Transactions.Agency))(m_Agencies, value, "Agencies", False)
            End Set
        End Property

        Public Overloads Property AgencyProducers As InsCollection(Of Transactions.AgencyProducer)
            Get
                If m_AgencyProducers Is Nothing Then m_AgencyProducers = New InsCollection(Of Transactions.AgencyProducer)
                Return m_AgencyProducers
            End Get
            Set(ByVal value As InsCollection(Of Transactions.AgencyProducer))
                SetFieldValue(Of InsCollection(Of Transactions.AgencyProducer))(m_AgencyProducers, value, "AgencyProducers", False)
            End Set
        End Property

        Public Overloads Property FinancialAgencies As InsCollection(Of Transactions.Agency)
            Get
                If m_FinancialAgencies Is Nothing Then m_FinancialAgencies = New InsCollection(Of Transactions.Agency)
                Return m_FinancialAgencies
            End Get
            Set(ByVal value As InsCollection(Of Transactions.Agency))
                SetFieldValue(Of InsCollection(Of Transactions.Agency))(m_FinancialAgencies, value, "FinancialAgencies", False)
            End Set
        End Property

        Public Overloads Property FinancialAgencyProducers As InsCollection(Of Transactions.AgencyProducer)
            Get
                If m_FinancialAgencyProducers Is Nothing Then m_FinancialAgencyProducers = New InsCollection(Of Transactions.AgencyProducer)
                Return m_FinancialAgencyProducers
            End Get
            Set(ByVal value As InsCollection(Of Transactions.AgencyProducer))
                SetFieldValue(Of InsCollection(Of Transactions.AgencyProducer))(m_FinancialAgencyProducers, value, "FinancialAgencyProducers", False)
            End Set
        End Property

        ''' <summary>
        ''' The backing column is named only dscr, so this is the one description field whose column
        ''' name gives no hint of its meaning.
        ''' </summary>
        Public Property CurrentPayPlanDscr As String
            Get
                Return m_CurrentPayPlanDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CurrentPayPlanDscr, value, "CurrentPayPlanDscr", True)
            End Set
        End Property

        Public Property QuoteImageExists As Boolean
            Get
                Return m_QuoteImageExists
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_QuoteImageExists, value, "QuoteImageExists", True)
            End Set
        End Property

        Public Property QuoteUserName As String
            Get
                Return m_QuoteUserName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_QuoteUserName, value, "QuoteUserName", True)
            End Set
        End Property

        Public Property QuoteTransTypeDescription As String
            Get
                Return m_QuoteTransTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_QuoteTransTypeDescription, value, "QuoteTransTypeDescription", True)
            End Set
        End Property

        Public Property PendingQuoteImageNum As Integer
            Get
                Return m_PendingQuoteImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PendingQuoteImageNum, value, "PendingQuoteImageNum", True)
            End Set
        End Property

#End Region

#Region " Override Properties "

        ''' <summary>
        ''' The registry is built once per instance and reused. It is not rebuilt if the collections
        ''' are later swapped through their setters, because it holds accessors rather than the
        ''' collections themselves.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' Wrapping MyBase.Children keeps the children registered by the base class and
                    ' adds this class's four on top of them.
                    m_Children = New Children(Of MiscPolicyStatic)(MyBase.Children)
                    ' Each entry pairs a name with lambdas that go through the public properties.
                    ' Reading through the registry therefore triggers lazy creation, and writing
                    ' goes through SetFieldValue.
                    m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.Transactions.Agency))("Agencies", Function(x) x.Agencies, Sub(x, y) x.Agencies = y)
                    m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.Transactions.AgencyProducer))("AgencyProducers", Function(x) x.AgencyProducers, Sub(x, y) x.AgencyProducers = y)
                    m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.Transactions.Agency))("FinancialAgencies", Function(x) x.FinancialAgencies, Sub(x, y) x.FinancialAgencies = y)
                    m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.Transactions.AgencyProducer))("FinancialAgencyProducers", Function(x) x.FinancialAgencyProducers, Sub(x, y) x.FinancialAgencyProducers = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " Serialization - DO NOT MODIFY "

        ''' <summary>
        ''' Runs just before the object is written and changes the live instance; OnSerializedMethod
        ''' reverses the change afterwards. Between the two callbacks these fields hold Nothing,
        ''' which EmitDefaultValue:=False then leaves out of the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Whitespace is treated like empty. A DisplayName of three spaces becomes Nothing, is
            ' not emitted, and is read back as an empty string on the receiving side. The spaces
            ' are lost on both ends.
            If String.IsNullOrWhiteSpace(m_TransTypeDescription) Then m_TransTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_StatusCodeDescription) Then m_StatusCodeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_PendingUserName) Then m_PendingUserName = Nothing
            If String.IsNullOrWhiteSpace(m_PendingTransTypeDescription) Then m_PendingTransTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_StatusCodeString) Then m_StatusCodeString = Nothing
            If String.IsNullOrWhiteSpace(m_CurrentPayPlanDscr) Then m_CurrentPayPlanDscr = Nothing
            If String.IsNullOrWhiteSpace(m_QuoteUserName) Then m_QuoteUserName = Nothing
            If String.IsNullOrWhiteSpace(m_QuoteTransTypeDescription) Then m_QuoteTransTypeDescription = Nothing
            'FinancialAgencies
            If m_FinancialAgencies IsNot Nothing AndAlso
               m_FinancialAgencies.Count = 0 Then
                ' Only the two financial collections are dropped when empty. An empty Agencies or
                ' AgencyProducers collection is still emitted as an empty collection.
                m_FinancialAgencies = Nothing
            End If
            'FinancialAgencyProducers
            If m_FinancialAgencyProducers IsNot Nothing AndAlso
               m_FinancialAgencyProducers.Count = 0 Then
                m_FinancialAgencyProducers = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores the defaults that OnSerializingMethod removed, so the sending object can be
        ''' used again after being written. A value that was whitespace is restored as an empty
        ''' string, not as its original text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_TransTypeDescription Is Nothing Then m_TransTypeDescription = String.Empty
            If m_StatusCodeDescription Is Nothing Then m_StatusCodeDescription = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_PendingUserName Is Nothing Then m_PendingUserName = String.Empty
            If m_PendingTransTypeDescription Is Nothing Then m_PendingTransTypeDescription = String.Empty
            If m_StatusCodeString Is Nothing Then m_StatusCodeString = String.Empty
            If m_CurrentPayPlanDscr Is Nothing Then m_CurrentPayPlanDscr = String.Empty
            If m_QuoteUserName Is Nothing Then m_QuoteUserName = String.Empty
            If m_QuoteTransTypeDescription Is Nothing Then m_QuoteTransTypeDescription = String.Empty
            ' A financial collection that was empty before serialization is replaced here by a new
            ' empty instance. A caller still holding the old collection object now holds one that
            ' is no longer attached to this instance.
            If m_FinancialAgencies Is Nothing Then m_FinancialAgencies = New InsCollection(Of Transactions.Agency)()
            If m_FinancialAgencyProducers Is Nothing Then m_FinancialAgencyProducers = New InsCollection(Of Transactions.AgencyProducer)()
        End Sub

        ''' <summary>
        ''' Members that were omitted from the payload arrive as Nothing, because deserialization
        ''' does not run field initializers. The checks below restore the same defaults a
        ''' constructed object starts with.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Every string that OnSerializingMethod may blank out is covered here, so a receiver
            ' reads an empty string rather than Nothing for any of them.
            If m_TransTypeDescription Is Nothing Then m_TransTypeDescription = String.Empty
            If m_StatusCodeDescription Is Nothing Then m_StatusCodeDescription = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_PendingUserName Is Nothing Then m_PendingUserName = String.Empty
            If m_PendingTransTypeDescription Is Nothing Then m_PendingTransTypeDescription = String.Empty
            If m_StatusCodeString Is Nothing Then m_StatusCodeString = String.Empty
            If m_CurrentPayPlanDscr Is Nothing Then m_CurrentPayPlanDscr = String.Empty
            If m_QuoteUserName Is Nothing Then m_QuoteUserName = String.Empty
            If m_QuoteTransTypeDescription Is Nothing Then m_QuoteTransTypeDescription = String.Empty
            ' Agencies and AgencyProducers are left as Nothing when absent; their getters create
            ' empty collections lazily on first read.
            If m_FinancialAgencies Is Nothing Then m_FinancialAgencies = New InsCollection(Of Transactions.Agency)()
            If m_FinancialAgencyProducers Is Nothing Then m_FinancialAgencyProducers = New InsCollection(Of Transactions.AgencyProducer)()
        End Sub

#End Region

    End Class

End Namespace
