' Holds the settings of one WCF binding: its id, its name, three timeouts, the ids of the related
' encoding, reader quota, HTTP transport and security records, and optional references to those
' objects. An instance is built either empty or from a DataRow. From a row, each value is copied
' only when the row's table has that column, so a row from a narrower query leaves the other
' members at their defaults. Loading from a row fills only ids, the name and the timeouts, never
' the related objects; those must be assigned separately, and the KnownType attributes let them
' travel with the binding when serialised. Every property reads and writes its field directly,
' with no change tracking.
Option Strict On

Imports System
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace Objects.WCF

	<Serializable(), _
	KnownType(GetType(WCFEncodingType)), _
	KnownType(GetType(WCFSecurity)), _
	KnownType(GetType(WCFReaderQuota)), _
	KnownType(GetType(WCFHttpTransport)), _
	DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class WCFBinding
		Inherits InsObject

#Region "Data Fields"
		''' <summary>
		''' With EmitDefaultValue set to False, zero ids, zero timeouts and Nothing references are
		''' left out of serialised output.
		''' </summary>
		<DataMember(Name:="WCFBindingId", EmitDefaultValue:=False)> Private m_WCFBindingId As Integer
		''' <summary>
		''' Starts empty so that a binding never loaded from a row still has a non-Nothing name.
		''' </summary>
		<DataMember(Name:="Name", EmitDefaultValue:=False)> Private m_Name As String = ""
		<DataMember(Name:="SendTimeout", EmitDefaultValue:=False)> Private m_SendTimeout As TimeSpan
		<DataMember(Name:="ReceiveTimeout", EmitDefaultValue:=False)> Private m_ReceiveTimeout As TimeSpan
		<DataMember(Name:="WCFEncodingTypeId", EmitDefaultValue:=False)> Private m_WCFEncodingTypeId As Integer
		<DataMember(Name:="WCFReaderQuotaId", EmitDefaultValue:=False)> Private m_WCFReaderQuotaId As Integer
		<DataMember(Name:="CloseTimeout", EmitDefaultValue:=False)> Private m_CloseTimeout As TimeSpan
		<DataMember(Name:="WCFHttpTransportId", EmitDefaultValue:=False)> Private m_WCFHttpTransportId As Integer
		<DataMember(Name:="WCFSecurityId", EmitDefaultValue:=False)> Private m_WCFSecurityId As Integer
		''' <summary>
		''' These four stay Nothing unless assigned, even when the matching id fields are filled
		''' from a row.
		''' </summary>
		<DataMember(Name:="Security", EmitDefaultValue:=False)> Private m_Security As WCFSecurity
		<DataMember(Name:="HttpTransport", EmitDefaultValue:=False)> Private m_HttpTransport As WCFHttpTransport
		<DataMember(Name:="ReaderQuota", EmitDefaultValue:=False)> Private m_ReaderQuota As WCFReaderQuota
		<DataMember(Name:="EncodingType", EmitDefaultValue:=False)> Private m_EncodingType As WCFEncodingType
#End Region

		''' <summary>
		''' Creates an instance of this class.
		''' </summary>
		''' <remarks></remarks>
		Sub New()

		End Sub

		''' <summary>
		''' Taks a DataRow with all the columns needed to create a this class and creates an instance of this class.
		''' </summary>
		''' <param name="row"></param>
		''' <remarks>This constructor will not pre-populate the object properties that represetnt other objects.</remarks>
		Sub New(ByVal row As System.Data.DataRow)
			' The row must not be Nothing, since its table is read while checking columns.
			LoadFromDataRow(row)
		End Sub

#Region "Properties"
		Property WCFBindingId() As Integer
			Get
				Return Me.m_WCFBindingId
			End Get
			Set(ByVal value As Integer)
				m_WCFBindingId = value
			End Set
		End Property

		Property Name() As String
			Get
				Return Me.m_Name
			End Get
			Set(ByVal value As String)
				m_Name = value
			End Set
		End Property

		Property SendTimeout() As TimeSpan
			Get
				Return Me.m_SendTimeout
			End Get
			Set(ByVal value As TimeSpan)
				m_SendTimeout = value
			End Set
		End Property

		Property ReceiveTimeout() As TimeSpan
			Get
				Return Me.m_ReceiveTimeout
			End Get
			Set(ByVal value As TimeSpan)
				m_ReceiveTimeout = value
			End Set
		End Property

		Property WCFEncodingTypeId() As Integer
			Get
				Return Me.m_WCFEncodingTypeId
			End Get
			Set(ByVal value As Integer)
				m_WCFEncodingTypeId = value
			End Set
		End Property

		Property WCFReaderQuotaId() As Integer
			Get
				Return Me.m_WCFReaderQuotaId
			End Get
			Set(ByVal value As Integer)
				m_WCFReaderQuotaId = value
			End Set
		End Property

		Property CloseTimeout() As TimeSpan
			Get
				Return Me.m_CloseTimeout
			End Get
			Set(ByVal value As TimeSpan)
				m_CloseTimeout = value
			End Set
		End Property

		Property WCFHttpTransportId() As Integer
			Get
				Return Me.m_WCFHttpTransportId
			End Get
			Set(ByVal value As Integer)
				m_WCFHttpTransportId = value
			End Set
		End Property

		Property WCFSecurityId() As Integer
			Get
				Return Me.m_WCFSecurityId
			End Get
			Set(ByVal value As Integer)
				m_WCFSecurityId = value
			End Set
		End Property

		Property Security() As WCFSecurity
			Get
				Return Me.m_Security
			End Get
			Set(ByVal value As WCFSecurity)
				m_Security = value
			End Set
		End Property

		Property HttpTransport() As WCFHttpTransport
			Get
				Return Me.m_HttpTransport
			End Get
			Set(ByVal value As WCFHttpTransport)
				m_HttpTransport = value
			End Set
		End Property

        Property ReaderQuota() As WCFReaderQuota
            Get
                Return Me.m_ReaderQuota
            End Get
            Set(ByVal value As WCFReaderQuota)
                m_ReaderQuota = value
            End Set
        End Property

        Property EncodingType() As WCFEncodingType
            Get
                Return Me.m_EncodingType
            End Get
            Set(ByVal value As WCFEncodingType)
                m_EncodingType = value
            End Set
        End Property
#End Region

#Region "Private Methods"
        'Description: This method loads properties from the dataRow passed in
        'Parameters: System.Data.DataRow
        'Return: N/A
        Private Sub LoadFromDataRow(ByVal row As System.Data.DataRow)
            ' Each check looks only for the column, not for a value, so a present column holding
            ' DBNull makes DirectCast throw. DirectCast also requires a boxed Integer, so a column
            ' of any other numeric type throws InvalidCastException.
            If (ValueExists("wcfhttptransport_id", row)) Then
                Me.WCFHttpTransportId = DirectCast(row("wcfhttptransport_id"), Integer)
            End If
            If (ValueExists("wcfbinding_id", row)) Then
                Me.WCFBindingId = DirectCast(row("wcfbinding_id"), Integer)
            End If
            If (ValueExists("wcfencodingtype_id", row)) Then
                Me.WCFEncodingTypeId = DirectCast(row("wcfencodingtype_id"), Integer)
            End If
            If (ValueExists("wcfreaderquota_id", row)) Then
                Me.WCFReaderQuotaId = DirectCast(row("wcfreaderquota_id"), Integer)
            End If
            If (ValueExists("wcfsecurity_id", row)) Then
                Me.WCFSecurityId = DirectCast(row("wcfsecurity_id"), Integer)
            End If
            If (ValueExists("name", row)) Then
                ' ToString turns a DBNull name into an empty string instead of failing.
                Me.Name = row("name").ToString()
            End If
            If (ValueExists("send_timeout", row)) Then
                ' The conversion succeeds only when the column holds a TimeSpan; a DBNull or a
                ' numeric value throws here, and so do the other two timeouts below.
                Me.SendTimeout = CType(row("send_timeout"), TimeSpan)
            End If
            If (ValueExists("receive_timeout", row)) Then
                Me.ReceiveTimeout = CType(row("receive_timeout"), TimeSpan)
            End If
            If (ValueExists("close_timeout", row)) Then
                Me.CloseTimeout = CType(row("close_timeout"), TimeSpan)
            End If
        End Sub

        'Description: This method checks if a value exists in the Datarow passed in
        'Parameters: System.Data.DataRow, String
        'Return: Boolean
        Private Overloads Function ValueExists(ByVal name As String, ByVal row As System.Data.DataRow) As Boolean
            ' True for any column in the row's table, whatever value this row holds in it.
            Return row.Table.Columns.Contains(name)
        End Function
#End Region

#Region "Public Methods"
        'Description: This method gets the string value of this object
        'Parameters: N/A
        'Return: String
        Public Overrides Function ToString() As String
            ' Id 5 with Name "Default" gives "Binding(5): Name: Default"; an id of 0 or below
            ' gives "New Binding: Name: Default".
            Return If(WCFBindingId > 0, "Binding(" + WCFBindingId.ToString + ")", "New Binding") + ": Name: " + Me.Name
        End Function
#End Region
    End Class

End Namespace
