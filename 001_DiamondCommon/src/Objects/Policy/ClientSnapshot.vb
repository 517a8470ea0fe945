' Holds a summary of client values as serializable fields: a first-written date, a legal cancel
' count and several text indicators, all stored as strings except the Int32 count. Unlike the
' table classes beside it, it inherits InsObject and has no DataTable attribute, though each field
' still carries a DataField column name. Setters go through the inherited SetFieldValue. The three
' serialization callbacks adjust only FirstWrittenDate and ENotification: blank values are sent as
' Nothing and left out, then set to String.Empty after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClientSnapshot
        Inherits InsObject


#Region "Fields"

        ''' <summary>
        ''' The date is kept as a String rather than a Date, so this class does no parsing or format
        ''' checking on it.
        ''' </summary>
        <DataField("firstwritten_date"), DataMember(Name:="FirstWrittenDate", EmitDefaultValue:=False)>
        Protected m_FirstWrittenDate As String

        ''' <summary>
        ''' PendingTasks, Reinstatement, OpenClaim and MortgageeBilled are not handled by the
        ''' callbacks. A Nothing value stays Nothing after deserialization, and an empty string is
        ''' written as it is.
        ''' </summary>
        <DataField("pendingTasks"), DataMember(Name:="PendingTasks", EmitDefaultValue:=False)>
        Protected m_PendingTasks As String

        ''' <summary>
        ''' A count of 0 is left out when writing because of EmitDefaultValue:=False, and it reads
        ''' back as 0.
        ''' </summary>
        <DataField("legal_cancel_count"), DataMember(Name:="LegalCancels", EmitDefaultValue:=False)>
        Protected m_LegalCancels As Int32

        <DataField("reinstatement"), DataMember(Name:="Reinstatement", EmitDefaultValue:=False)>
        Protected m_Reinstatement As String

        <DataField("openClaim"), DataMember(Name:="OpenClaim", EmitDefaultValue:=False)>
        Protected m_OpenClaim As String

        <DataField("mortgageeBilled"), DataMember(Name:="MortgageeBilled", EmitDefaultValue:=False)>
        Protected m_MortgageeBilled As String

        ''' <summary>
        ''' ENotification is the only field here whose DataField attribute passes a second argument,
        ''' True.
        ''' </summary>
        <DataField("enotification", True), DataMember(Name:="ENotification", EmitDefaultValue:=False)>
        Protected m_ENotification As String

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub


#End Region

#Region "Properties"

        Public Property FirstWrittenDate As String
            Get
                Return m_FirstWrittenDate
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FirstWrittenDate, value, "FirstWrittenDate", True)
            End Set
        End Property

        Public Property PendingTasks As String
            Get
                Return m_PendingTasks
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PendingTasks, value, "PendingTasks", True)
            End Set
        End Property

        Public Property LegalCancels As Int32
            Get
                Return m_LegalCancels
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_LegalCancels, value, "LegalCancels", True)
            End Set
        End Property

        Public Property Reinstatement As String
            Get
                Return m_Reinstatement
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Reinstatement, value, "Reinstatement", True)
            End Set
        End Property

        Public Property OpenClaim As String
            Get
                Return m_OpenClaim
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_OpenClaim, value, "OpenClaim", True)
            End Set
        End Property

        Public Property MortgageeBilled As String
            Get
                Return m_MortgageeBilled
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MortgageeBilled, value, "MortgageeBilled", True)
            End Set
        End Property

        Public Property ENotification As String
            Get
                Return m_ENotification
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ENotification, value, "ENotification", True)
            End Set
        End Property

#End Region

#Region "Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A whitespace-only date such as " " becomes Nothing and is left out of the output;
            ' afterwards it comes back as String.Empty, not as the original spaces.
            If String.IsNullOrWhiteSpace(m_FirstWrittenDate) Then
                m_FirstWrittenDate = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ENotification) Then
                m_ENotification = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_FirstWrittenDate Is Nothing Then
                m_FirstWrittenDate = String.Empty
            End If

            If m_ENotification Is Nothing Then
                m_ENotification = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Needed because a member missing from the input leaves the field Nothing after
            ' reading.
            If m_FirstWrittenDate Is Nothing Then
                m_FirstWrittenDate = String.Empty
            End If

            If m_ENotification Is Nothing Then
                m_ENotification = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
