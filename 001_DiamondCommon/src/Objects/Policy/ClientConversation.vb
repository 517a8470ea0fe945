' Holds one client conversation record tied to a client id column: flags for topics discussed and
' events attended, two free-text descriptions and an information-sharing opt-out. Every property
' setter passes the change through the inherited SetFieldValue. Three serialization callbacks run
' in order around each data contract round trip. Before writing, blank descriptions become
' Nothing, so EmitDefaultValue:=False leaves them out. After writing and after reading, Nothing is
' turned back into String.Empty, so code working with the object can rely on the two descriptions
' never being Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ClientConversation", Nothing, New String() {"client_id"})>
    <DataFieldMissing(New String() {"added_date"})>
    Public Class ClientConversation
        Inherits InsTableObject


#Region "Fields"

        ''' <summary>
        ''' Unlike the other fields, the client id is Private, so derived classes must use the
        ''' ClientId property. With EmitDefaultValue:=False, a value of 0 is left out of the
        ''' serialized form.
        ''' </summary>
        <DataField("client_id"), DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Int32

        ''' <summary>
        ''' For the Boolean flags, EmitDefaultValue:=False means False is not written. A reader then
        ''' leaves the field at its default of False, so the round trip still gives the same value.
        ''' </summary>
        <DataField("has_discussed_payment_plans"), DataMember(Name:="HasDiscussedPaymentPlans", EmitDefaultValue:=False)>
        Protected m_HasDiscussedPaymentPlans As Boolean

        <DataField("has_discussed_automated_payment"), DataMember(Name:="HasDiscussedAutomatedPayment", EmitDefaultValue:=False)>
        Protected m_HasDiscussedAutomatedPayment As Boolean

        <DataField("has_attended_community_events"), DataMember(Name:="HasAttendedCommunityEvents", EmitDefaultValue:=False)>
        Protected m_HasAttendedCommunityEvents As Boolean

        ''' <summary>
        ''' The String.Empty initializer runs only when the object is constructed. The data contract
        ''' serializer does not run it when deserializing, which is why OnDeserializedMethod sets
        ''' the same default again.
        ''' </summary>
        <DataField("community_events_dscr"), DataMember(Name:="CommunityEventsDescription", EmitDefaultValue:=False)>
        Protected m_CommunityEventsDescription As String = String.Empty

        <DataField("general_interests_dscr"), DataMember(Name:="GeneralInterestsDescription", EmitDefaultValue:=False)>
        Protected m_GeneralInterestsDescription As String = String.Empty

        <DataField("opt_out_of_information_sharing"), DataMember(Name:="OptOutOfInformationSharing", EmitDefaultValue:=False)>
        Protected m_OptOutOfInformationSharing As Boolean

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub


#End Region

#Region "Properties"

        Public Property ClientId As Int32
            Get
                Return m_ClientId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_ClientId, value, "ClientId", True)
            End Set
        End Property

        Public Property HasDiscussedPaymentPlans As Boolean
            Get
                Return m_HasDiscussedPaymentPlans
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasDiscussedPaymentPlans, value, "HasDiscussedPaymentPlans", True)
            End Set
        End Property

        Public Property HasDiscussedAutomatedPayment As Boolean
            Get
                Return m_HasDiscussedAutomatedPayment
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasDiscussedAutomatedPayment, value, "HasDiscussedAutomatedPayment", True)
            End Set
        End Property

        Public Property HasAttendedCommunityEvents As Boolean
            Get
                Return m_HasAttendedCommunityEvents
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasAttendedCommunityEvents, value, "HasAttendedCommunityEvents", True)
            End Set
        End Property

        Public Property CommunityEventsDescription As String
            Get
                Return m_CommunityEventsDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CommunityEventsDescription, value, "CommunityEventsDescription", True)
            End Set
        End Property

        Public Property GeneralInterestsDescription As String
            Get
                Return m_GeneralInterestsDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_GeneralInterestsDescription, value, "GeneralInterestsDescription", True)
            End Set
        End Property

        Public Property OptOutOfInformationSharing As Boolean
            Get
                Return m_OptOutOfInformationSharing
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_OptOutOfInformationSharing, value, "OptOutOfInformationSharing", True)
            End Set
        End Property

#End Region


#Region "Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace also catches whitespace-only text. For example, "  " becomes
            ' Nothing here and comes back as String.Empty after OnSerializedMethod, so the
            ' original spaces are not restored.
            If String.IsNullOrWhiteSpace(m_CommunityEventsDescription) Then
                m_CommunityEventsDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_GeneralInterestsDescription) Then
                m_GeneralInterestsDescription = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after the object has been written and undoes the Nothing set by
        ''' OnSerializingMethod, so the object in memory keeps its empty-string defaults.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_CommunityEventsDescription Is Nothing Then
                m_CommunityEventsDescription = String.Empty
            End If

            If m_GeneralInterestsDescription Is Nothing Then
                m_GeneralInterestsDescription = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading. A description missing from the input stays Nothing because the
        ''' initializers were skipped, so it is set to String.Empty here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_CommunityEventsDescription Is Nothing Then
                m_CommunityEventsDescription = String.Empty
            End If

            If m_GeneralInterestsDescription Is Nothing Then
                m_GeneralInterestsDescription = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
