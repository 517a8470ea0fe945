' Holds one driver record imported from a third-party transmission as a policy object. Each value
' sits in a backing field behind a property, and every setter goes through the inherited
' SetFieldValue. Most fields carry both a column mapping and a data contract member; Selected and
' ReceivedDate carry only the contract member. Three serialization callbacks keep one convention.
' In memory, text fields hold String.Empty rather than Nothing. Before writing, blank values
' become Nothing so EmitDefaultValue:=False leaves them out. OnSerialized and OnDeserialized then
' turn Nothing back into String.Empty, and the three InsDateTime fields go through the same cycle.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    <Serializable()>
    <DataContract([Namespace]:="http://www.policyhost.example/common/objects/1.0")>
    <DataTable("Connection_Company", "SAQImportedDriver", "", "policy_id", "policyimage_num", "choicepointtransmission_num", "saqimporteddriver_num", "autoinfotransmission_id")>
    Public Class SAQImportedDriver
        Inherits InsPolicyObject
        ''' <summary>
        ''' Initializes a new instance of the <see cref="SAQImportedDriver"/> class.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            ' Only these five strings start as String.Empty. QuotebackGuid, FirstName, MiddleName,
            ' LastName, DLN and Remarks hold Nothing on a new instance until a setter or a
            ' serialization callback assigns them, so code reading a fresh object must allow for
            ' Nothing there.
            m_SSN = String.Empty
            m_PrefixName = String.Empty
            m_SuffixName = String.Empty
            m_MaritalStatus = String.Empty
            m_LexisNexisIdentifier = String.Empty
        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' With EmitDefaultValue:=False, an Integer member equal to 0 is left out of the serialized
        ''' form, and a missing member reads back as 0. An id of 0 and an absent id therefore look
        ''' the same after a round trip.
        ''' </summary>
        <DataField("choicepointtransmission_num")>
        <DataMember(Name:="ChoicePointTransmissionNum", EmitDefaultValue:=False)>
        Private m_ChoicePointTransmissionNum As Integer
        Public Property ChoicePointTransmissionNum As Integer
            Get
                Return m_ChoicePointTransmissionNum
            End Get
            Set(ByVal value As Integer)
                ' Each setter hands the field, the new value, the property name and True to the
                ' inherited SetFieldValue rather than assigning directly. Reads bypass it and
                ' return the field as is.
                SetFieldValue(m_ChoicePointTransmissionNum, value, "ChoicePointTransmissionNum", True)
            End Set
        End Property

        <DataField("saqimporteddriver_num")>
        <DataMember(Name:="SaqImportedDriverNum", EmitDefaultValue:=False)>
        Private m_SaqImportedDriverNum As Integer
        Public Property SaqImportedDriverNum As Integer
            Get
                Return m_SaqImportedDriverNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SaqImportedDriverNum, value, "SaqImportedDriverNum", True)
            End Set
        End Property

        ''' <summary>
        ''' This id is one of the key columns named in the DataTable attribute, whereas
        ''' AutoDiscoveryTransmissionId below is not in that list.
        ''' </summary>
        <DataField("autoinfotransmission_id")>
        <DataMember(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)>
        Private m_AutoInfoTransmissionId As Integer
        Public Property AutoInfoTransmissionId As Integer
            Get
                Return m_AutoInfoTransmissionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AutoInfoTransmissionId, value, "AutoInfoTransmissionId", True)
            End Set
        End Property

        <DataField("autodiscoverytransmission_id")>
        <DataMember(Name:="AutoDiscoveryTransmissionId", EmitDefaultValue:=False)>
        Private m_AutoDiscoveryTransmissionId As Integer
        Public Property AutoDiscoveryTransmissionId As Integer
            Get
                Return m_AutoDiscoveryTransmissionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AutoDiscoveryTransmissionId, value, "AutoDiscoveryTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Kept as a String, so no Guid format is checked here. Like the other text fields, it is
        ''' blanked to Nothing before serializing and set back to String.Empty afterwards.
        ''' </summary>
        <DataField("quoteback_guid")>
        <DataMember(Name:="QuotebackGuid", EmitDefaultValue:=False)>
        Private m_QuotebackGuid As String
        Public Property QuotebackGuid As String
            Get
                Return m_QuotebackGuid
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_QuotebackGuid, value, "QuotebackGuid", True)
            End Set
        End Property

        ''' <summary>
        ''' An enum member with EmitDefaultValue:=False is omitted when it holds its zero value, and
        ''' it reads back as that same zero value.
        ''' </summary>
        <DataField("saqstatustype_id")>
        <DataMember(Name:="SaqStatusTypeId", EmitDefaultValue:=False)>
        Private m_SaqStatusTypeId As Enums.ThirdParty.SAQStatusType
        Public Property SaqStatusTypeId As Enums.ThirdParty.SAQStatusType
            Get
                Return m_SaqStatusTypeId
            End Get
            Set(ByVal value As Enums.ThirdParty.SAQStatusType)
                SetFieldValue(m_SaqStatusTypeId, value, "SaqStatusTypeId", True)
            End Set
        End Property

        <DataField("first_name")>
        <DataMember(Name:="FirstName", EmitDefaultValue:=False)>
        Private m_FirstName As String
        Public Property FirstName As String
            Get
                Return m_FirstName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FirstName, value, "FirstName", True)
            End Set
        End Property

        <DataField("middle_name")>
        <DataMember(Name:="MiddleName", EmitDefaultValue:=False)>
        Private m_MiddleName As String
        Public Property MiddleName As String
            Get
                Return m_MiddleName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MiddleName, value, "MiddleName", True)
            End Set
        End Property

        <DataField("last_name")>
        <DataMember(Name:="LastName", EmitDefaultValue:=False)>
        Private m_LastName As String
        Public Property LastName As String
            Get
                Return m_LastName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LastName, value, "LastName", True)
            End Set
        End Property

        ''' <summary>
        ''' The constructor does not set the dates. The callbacks switch them between the states
        ''' InsDateTime reports through IsEmpty and IsNothing, using SetToNothing before writing and
        ''' SetToEmpty afterwards.
        ''' </summary>
        <DataField("birth_date")>
        <DataMember(Name:="BirthDate", EmitDefaultValue:=False)>
        Private m_BirthDate As InsDateTime
        Public Property BirthDate As InsDateTime
            Get
                Return m_BirthDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_BirthDate, value, "BirthDate", True)
            End Set
        End Property

        <DataField("dln")>
        <DataMember(Name:="DLN", EmitDefaultValue:=False)>
        Private m_DLN As String
        Public Property DLN As String
            Get
                Return m_DLN
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DLN, value, "DLN", True)
            End Set
        End Property

        <DataField("dlnstate_id")>
        <DataMember(Name:="DLNStateId", EmitDefaultValue:=False)>
        Private m_DLNStateId As Integer
        Public Property DLNStateId As Integer
            Get
                Return m_DLNStateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DLNStateId, value, "DLNStateId", True)
            End Set
        End Property

        <DataField("dl_date")>
        <DataMember(Name:="DLDate", EmitDefaultValue:=False)>
        Private m_DLDate As InsDateTime
        Public Property DLDate As InsDateTime
            Get
                Return m_DLDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DLDate, value, "DLDate", True)
            End Set
        End Property

        <DataField("remarks")>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)>
        Private m_Remarks As String
        Public Property Remarks As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Remarks, value, "Remarks", True)
            End Set
        End Property

        <DataField("ssn")>
        <DataMember(Name:="SSN", EmitDefaultValue:=False)>
        Private m_SSN As String
        Public Property SSN As String
            Get
                Return m_SSN
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SSN, value, "SSN", True)
            End Set
        End Property

        <DataField("prefix_name")>
        <DataMember(Name:="PrefixName", EmitDefaultValue:=False)>
        Private m_PrefixName As String
        Public Property PrefixName As String
            Get
                Return m_PrefixName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PrefixName, value, "PrefixName", True)
            End Set
        End Property

        <DataField("suffix_name")>
        <DataMember(Name:="SuffixName", EmitDefaultValue:=False)>
        Private m_SuffixName As String
        Public Property SuffixName As String
            Get
                Return m_SuffixName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SuffixName, value, "SuffixName", True)
            End Set
        End Property

        <DataField("sex_id")>
        <DataMember(Name:="SexId", EmitDefaultValue:=False)>
        Private m_SexId As Integer
        Public Property SexId As Integer
            Get
                Return m_SexId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SexId, value, "SexId", True)
            End Set
        End Property

        <DataField("marital_status")>
        <DataMember(Name:="MaritalStatus", EmitDefaultValue:=False)>
        Private m_MaritalStatus As String
        Public Property MaritalStatus As String
            Get
                Return m_MaritalStatus
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MaritalStatus, value, "MaritalStatus", True)
            End Set
        End Property

        ''' <summary>
        ''' Selected has no DataField, so it is part of the data contract but of no column mapping.
        ''' A False value is omitted when serialized and reads back as False.
        ''' </summary>
        <DataMember(Name:="Selected", EmitDefaultValue:=False)>
        Private m_Selected As Boolean
        Public Property Selected As Boolean
            Get
                Return m_Selected
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Selected, value, "Selected", True)
            End Set
        End Property

        <DataField("relationshiptype_id")>
        <DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)>
        Private m_RelationshipTypeId As Integer
        Public Property RelationshipTypeId As Integer
            Get
                Return m_RelationshipTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RelationshipTypeId, value, "RelationshipTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Also contract-only, with no DataField. It still takes part in the date handling of all
        ''' three callbacks.
        ''' </summary>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Private m_ReceivedDate As InsDateTime
        Public Property ReceivedDate As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other backing fields, this one is Protected, so derived classes can write it
        ''' directly without going through SetFieldValue.
        ''' </summary>
        <DataField("lexis_nexis_identifier")>
        <DataMember(Name:="LexisNexisIdentifier", EmitDefaultValue:=False)>
        Protected m_LexisNexisIdentifier As String
        Public Property LexisNexisIdentifier As String
            Get
                Return m_LexisNexisIdentifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LexisNexisIdentifier, value, "LexisNexisIdentifier", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs just before the object is written. IsNullOrWhiteSpace catches both Nothing and
        ''' blank-only text, and each match becomes Nothing, which EmitDefaultValue:=False then
        ''' drops from the output. For example, a MiddleName of "  " is set to Nothing here, and no
        ''' MiddleName member is written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_QuotebackGuid) Then m_QuotebackGuid = Nothing
            If String.IsNullOrWhiteSpace(m_FirstName) Then m_FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_MiddleName) Then m_MiddleName = Nothing
            If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
            If String.IsNullOrWhiteSpace(m_DLN) Then m_DLN = Nothing
            If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
            If String.IsNullOrWhiteSpace(m_SSN) Then m_SSN = Nothing
            If String.IsNullOrWhiteSpace(m_PrefixName) Then m_PrefixName = Nothing
            If String.IsNullOrWhiteSpace(m_SuffixName) Then m_SuffixName = Nothing
            If String.IsNullOrWhiteSpace(m_MaritalStatus) Then m_MaritalStatus = Nothing
            If String.IsNullOrWhiteSpace(m_LexisNexisIdentifier) Then m_LexisNexisIdentifier = Nothing
            If m_BirthDate.IsEmpty Then m_BirthDate.SetToNothing()
            If m_DLDate.IsEmpty Then m_DLDate.SetToNothing()
            If m_ReceivedDate.IsEmpty Then m_ReceivedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes the blanking, so the live object holds String.Empty and
        ''' empty dates again. The original whitespace is not restored: a MiddleName of "  " comes
        ''' out of a serialize call as "" even on the sending side.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_QuotebackGuid Is Nothing Then m_QuotebackGuid = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_DLN Is Nothing Then m_DLN = String.Empty
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_SSN Is Nothing Then m_SSN = String.Empty
            If m_PrefixName Is Nothing Then m_PrefixName = String.Empty
            If m_SuffixName Is Nothing Then m_SuffixName = String.Empty
            If m_MaritalStatus Is Nothing Then m_MaritalStatus = String.Empty
            If m_LexisNexisIdentifier Is Nothing Then m_LexisNexisIdentifier = String.Empty
            If m_BirthDate.IsNothing Then m_BirthDate.SetToEmpty()
            If m_DLDate.IsNothing Then m_DLDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members left out of the incoming data arrive as Nothing. This pass turns them into
        ''' String.Empty and empty dates, matching what OnSerializedMethod leaves behind, so sender
        ''' and receiver end up with the same values. Integers, the enum and Selected need no step
        ''' because their omitted form already reads back as 0 or False.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_QuotebackGuid Is Nothing Then m_QuotebackGuid = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_DLN Is Nothing Then m_DLN = String.Empty
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_SSN Is Nothing Then m_SSN = String.Empty
            If m_PrefixName Is Nothing Then m_PrefixName = String.Empty
            If m_SuffixName Is Nothing Then m_SuffixName = String.Empty
            If m_MaritalStatus Is Nothing Then m_MaritalStatus = String.Empty
            If m_LexisNexisIdentifier Is Nothing Then m_LexisNexisIdentifier = String.Empty
            If m_BirthDate.IsNothing Then m_BirthDate.SetToEmpty()
            If m_DLDate.IsNothing Then m_DLDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
        End Sub

#End Region


    End Class

End Namespace
