' Holds one customer record: id, name, code and number, a connection string, ordering, an active
' flag, who added or last changed it, a last-modified date and a catalog name. Every setter goes
' through SetFieldValue. A new instance starts with CustomerId -5 and IsActive True. Five of the
' string fields follow a serialization cycle: blank values become Nothing before writing so
' EmitDefaultValue:=False omits them, and Nothing becomes String.Empty after writing and after
' reading. ToString gives a short summary of id, name and active flag.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.PropertyHelper

Namespace Composer.Objects
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Customer
        Inherits InsObject

        ''' <summary>
        ''' Declared Int16, so ids range from -32768 to 32767. The constructor's -5 is not the
        ''' default and is therefore written, while a CustomerId of 0 is omitted and reads back as
        ''' 0.
        ''' </summary>
        <DataField("customer_id")>
        <DataMember(EmitDefaultValue:=False, Name:="CustomerId")>
        Protected m_CustomerId As Int16

        <DataField("customer_publisher_dev_connect")>
        <DataMember(EmitDefaultValue:=False, Name:="CustomerConnection")>
        Protected m_CustomerConnection As String


        <DataField("customer_name")>
        <DataMember(EmitDefaultValue:=False, Name:="CustomerName")>
        Protected m_CustomerName As String

        <DataField("customer_code")>
        <DataMember(EmitDefaultValue:=False, Name:="CustomerCode")>
        Protected m_CustomerCode As String

        <DataField("customer_number")>
        <DataMember(EmitDefaultValue:=False, Name:="CustomerNumber")>
        Protected m_CustomerNumber As String

        <DataField("customer_order")>
        <DataMember(EmitDefaultValue:=False, Name:="CustomerOrder")>
        Protected m_CustomerOrder As Integer

        ''' <summary>
        ''' The constructor sets True, but EmitDefaultValue:=False omits False on output.
        ''' DataContractSerializer does not run the constructor when reading, so an absent IsActive
        ''' comes back as False, matching the value that was left out.
        ''' </summary>
        <DataField("is_active")>
        <DataMember(EmitDefaultValue:=False, Name:="IsActive")>
        Protected m_IsActive As Boolean

        <DataField("changed_by_users_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ChangedByUsersId")>
        Protected m_ChangedByUsersId As Integer

        ''' <summary>
        ''' ChangedByUser and AddedByUser are not handled by the serialization callbacks. Whitespace
        ''' in them is written as-is, and a Nothing value stays Nothing after reading.
        ''' </summary>
        <DataField("changed_by_user_users_name")>
        <DataMember(EmitDefaultValue:=False, Name:="ChangedByUser")>
        Protected m_ChangedByUser As String

        <DataField("added_by_users_id")>
        <DataMember(EmitDefaultValue:=False, Name:="AddedByUsersId")>
        Protected m_AddedByUsersId As Integer

        <DataField("added_by_user_users_name")>
        <DataMember(EmitDefaultValue:=False, Name:="AddedByUser")>
        Protected m_AddedByUser As String

        ''' <summary>
        ''' Starts at 1/1/1800, so it is written unless set to Nothing. Its setter passes False as
        ''' SetFieldValue's last argument, while every other setter here passes True.
        ''' </summary>
        <DataField("last_modified_date")>
        <DataMember(EmitDefaultValue:=False, Name:="LastModifiedDate")>
        Protected m_LastModifiedDate As Nullable(Of Date) = #1/1/1800#

        <DataField("publisher_dev_database_catalog")>
        <DataMember(EmitDefaultValue:=False, Name:="PublisherDevDatabaseCatalog")>
        Protected m_PublisherDevDatabaseCatalog As String


        Public Property CustomerId As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                SetFieldValue(m_CustomerId, value, "CustomerId", True)
            End Set
        End Property

        Public Property CustomerConnection As String
            Get
                Return m_CustomerConnection
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CustomerConnection, value, "CustomerConnection", True)
            End Set
        End Property

        Public Property CustomerName As String
            Get
                Return m_CustomerName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CustomerName, value, "CustomerName", True)
            End Set
        End Property

        Public Property CustomerCode As String
            Get
                Return m_CustomerCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CustomerCode, value, "CustomerCode", True)
            End Set
        End Property

        Public Property CustomerNumber As String
            Get
                Return m_CustomerNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CustomerNumber, value, "CustomerNumber", True)
            End Set
        End Property

        Public Property CustomerOrder As Integer
            Get
                Return m_CustomerOrder
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CustomerOrder, value, "CustomerOrder", True)
            End Set
        End Property

        Public Property IsActive As Boolean
            Get
                Return m_IsActive
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsActive, value, "IsActive", True)
            End Set
        End Property


        Public Property ChangedByUsersId As Integer
            Get
                Return m_ChangedByUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ChangedByUsersId, value, "ChangedByUsersId", True)
            End Set
        End Property

        Public Property ChangedByUser As String
            Get
                Return m_ChangedByUser
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ChangedByUser, value, "ChangedByUser", True)
            End Set
        End Property

        Public Property AddedByUsersId As Integer
            Get
                Return m_AddedByUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddedByUsersId, value, "AddedByUsersId", True)
            End Set
        End Property

        Public Property AddedByUser As String
            Get
                Return m_AddedByUser
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AddedByUser, value, "AddedByUser", True)
            End Set
        End Property

        Public Property LastModifiedDate As Nullable(Of Date)
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As Nullable(Of Date))
                SetFieldValue(m_LastModifiedDate, value, "LastModifiedDate", False)
            End Set
        End Property

        Public Property PublisherDevDatabaseCatalog As String
            Get
                Return m_PublisherDevDatabaseCatalog
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PublisherDevDatabaseCatalog, value, "PublisherDevDatabaseCatalog", True)
            End Set
        End Property

        ''' <summary>
        ''' Sets CustomerId to -5 and IsActive to True through the properties, so SetFieldValue sees
        ''' both. Deserialized instances skip this constructor and take their values from the stream
        ''' instead.
        ''' </summary>
        Public Sub New()
            Me.CustomerId = -5
            Me.IsActive = True
        End Sub

        Public Overrides Function ToString() As String
            ' For example, New Customer().ToString() gives "CustomerId(-5), CustomerName(),
            ' IsActive(True)", because a Nothing CustomerName formats as empty text.
            Return String.Format("CustomerId({0}), CustomerName({1}), IsActive({2})", Me.CustomerId, Me.CustomerName, Me.IsActive)
        End Function

        ''' <summary>
        ''' Before writing, blank or whitespace-only values among the five handled strings become
        ''' Nothing, so they are left out of the output.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CustomerName) Then m_CustomerName = Nothing
            If String.IsNullOrWhiteSpace(m_CustomerConnection) Then m_CustomerConnection = Nothing
            If String.IsNullOrWhiteSpace(m_CustomerCode) Then m_CustomerCode = Nothing
            If String.IsNullOrWhiteSpace(m_CustomerNumber) Then m_CustomerNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PublisherDevDatabaseCatalog) Then m_PublisherDevDatabaseCatalog = Nothing
        End Sub

        ''' <summary>
        ''' After writing, restores String.Empty for any of the five that are Nothing. The live
        ''' object therefore ends with "" wherever it had whitespace or Nothing before.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CustomerName Is Nothing Then m_CustomerName = String.Empty
            If m_CustomerConnection Is Nothing Then m_CustomerConnection = String.Empty
            If m_CustomerCode Is Nothing Then m_CustomerCode = String.Empty
            If m_CustomerNumber Is Nothing Then m_CustomerNumber = String.Empty
            If m_PublisherDevDatabaseCatalog Is Nothing Then m_PublisherDevDatabaseCatalog = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, any of the five that was absent from the stream comes back as
        ''' String.Empty rather than Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CustomerName Is Nothing Then m_CustomerName = String.Empty
            If m_CustomerConnection Is Nothing Then m_CustomerConnection = String.Empty
            If m_CustomerCode Is Nothing Then m_CustomerCode = String.Empty
            If m_CustomerNumber Is Nothing Then m_CustomerNumber = String.Empty
            If m_PublisherDevDatabaseCatalog Is Nothing Then m_PublisherDevDatabaseCatalog = String.Empty
        End Sub
    End Class
    
End Namespace
