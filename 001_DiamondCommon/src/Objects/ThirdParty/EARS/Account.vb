#Region " Class Imports "

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports System.ComponentModel

#End Region ' Class Imports

Namespace Objects.ThirdParty.EARS
#Region " Class Attributes "

    ''' <summary>
    ''' Defines a sender of violation data.
    ''' </summary>
    <Serializable(), _
    DataContract(Name:="EARSAccount", Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "EARSAccount", "earsaccount_id", New String() {"earsaccount_id"}), _
    DataFieldMissing("added_date")> _
    Partial Public Class Account
        Inherits InsTableObject

#End Region ' Class Attributes

#Region " Class Member Declarations "

        ''' <summary>
        ''' These strings have no initializer, so on a new Account they are Nothing until they are
        ''' set or a serialization pass replaces them with String.Empty.
        ''' </summary>
        <DataField("account_number"), DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> _
        Protected m_AccountNumber As String
        ''' <summary>
        ''' Unlike the other members, this one has no DataField, and its setter assigns directly
        ''' instead of calling SetFieldValue. It is carried by the data contract but not mapped to
        ''' an EARSAccount column.
        ''' </summary>
        <DataMember(Name:="Configuration", EmitDefaultValue:=False)> _
        Protected m_Configuration As AccountConfiguration
        <DataField("earsaccount_id"), DataMember(Name:="EARSAccountId", EmitDefaultValue:=False)> _
        Protected m_EARSAccountId As Integer
        <DataField("sender_name"), DataMember(Name:="SenderName", EmitDefaultValue:=False)> _
        Protected m_SenderName As String
        ''' <summary>
        ''' FileVersion is not handled by the serialization callbacks below, so a Nothing value
        ''' stays Nothing after a round trip instead of becoming String.Empty.
        ''' </summary>
        <DataField("file_version"), DataMember(Name:="FileVersion", EmitDefaultValue:=False)> _
        Protected m_FileVersion As String

#End Region ' Class Member Declarations

#Region " Class Property Declarations "

        ''' <summary>When surrounding data is held in EARS13 format, this value is the EARS13 sender account number.</summary>
        <Description("The sender account number (assigned by Explore).")> _
        Public Property AccountNumber() As String
            Get
                Return m_AccountNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        ''' <summary>The data configurations for the criteria for data that can be imported and exported for this account.</summary>
        Public Property Configuration() As AccountConfiguration
            Get
                Return m_Configuration
            End Get
            Set(value As AccountConfiguration)
                m_Configuration = value
            End Set
        End Property

        ''' <summary>The sender account ID (ID column on the SenderAccount table).</summary>
        Public Property EARSAccountId() As Integer
            Get
                Return m_EARSAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_EARSAccountId, value, "EARSAccountId", True)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ProcessConfigurations", EmitDefaultValue:=False)>
        Protected m_ProcessConfigurations As InsCollection(Of AccountProcessConfiguration)
        Public ReadOnly Property ProcessConfigurations() As InsCollection(Of AccountProcessConfiguration)
            Get
                ' Created on first read, so Create can add to it directly and callers never
                ' receive Nothing.
                If m_ProcessConfigurations Is Nothing Then m_ProcessConfigurations = New InsCollection(Of AccountProcessConfiguration)
                Return m_ProcessConfigurations
            End Get
        End Property

        <Description("The sender name.")> _
        Public Property SenderName() As String
            Get
                Return m_SenderName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SenderName, value, "SenderName", True)
            End Set
        End Property

        ''' <summary>The version of the account file currently being processed.</summary>
        Public Property FileVersion() As String
            Get
                Return m_FileVersion
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FileVersion, value, "FileVersion", True)
            End Set
        End Property

#End Region ' Class Property Declarations

#Region " Class Method Declarations "

        ''' <summary>
        ''' Builds an account with the default AccountConfiguration and exactly one default process
        ''' configuration. EARSAccountId is left at 0.
        ''' </summary>
        Public Shared Function Create() As Account
            Dim entity As Account = New Account()
            ' Default configuration
            entity.Configuration = AccountConfiguration.Create()
            entity.ProcessConfigurations.Add(AccountProcessConfiguration.Create())
            Return entity
        End Function

#End Region ' Class Method Declarations

#Region " Event Declarations "

        ''' <summary>
        ''' Converts string values used internally from String.Empty to Nothing when serializing.
        ''' Note: if you do not set to Nothing, it doesn't save time/space when serializing,
        ''' because Empty is serialized as String.Empty instead of just an empty string (so the
        ''' serialized string actually takes MORE space).
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_AccountNumber) Then m_AccountNumber = Nothing
            If String.IsNullOrWhiteSpace(m_SenderName) Then m_SenderName = Nothing

        End Sub

        ''' <summary>
        ''' Converts NULL string values to String.Empty to be used internally.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' This also turns a value that was never set into String.Empty. Serializing a new
            ' Account therefore changes what AccountNumber and SenderName return.
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_SenderName Is Nothing Then m_SenderName = String.Empty

        End Sub

        ''' <summary>
        ''' Converts NULL string values to String.Empty to be used internally.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_SenderName Is Nothing Then m_SenderName = String.Empty

        End Sub

#End Region ' Event Declarations

    End Class ' End Class Account

End Namespace
