Option Strict On

Imports System
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace Objects.WCF

	''' <summary>
	''' Stored client endpoint settings: name, address, contract and the id of its binding.
	''' WCFBinding is registered as a known type.
	''' </summary>
	<Serializable(), KnownType(GetType(WCFBinding)), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class WCFClientEndpoint
		Inherits InsObject

#Region "Data Fields"
		<DataMember(Name:="WCFBindingId", EmitDefaultValue:=False)> Private m_WCFBindingId As Integer
		<DataMember(Name:="WCFClientEndpointId", EmitDefaultValue:=False)> Private m_WCFClientEndpointId As Integer
		<DataMember(Name:="Name", EmitDefaultValue:=False)> Private m_Name As String = ""
		<DataMember(Name:="Address", EmitDefaultValue:=False)> Private m_Address As String = ""
		<DataMember(Name:="Contract", EmitDefaultValue:=False)> Private m_Contract As String = ""
		''' <summary>
		''' Never filled from a row; only WCFBindingId is loaded, and callers must attach the
		''' matching binding object.
		''' </summary>
		<DataMember(Name:="Binding", EmitDefaultValue:=False)> Private m_Binding As WCFBinding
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
		Property WCFClientEndpointId() As Integer
			Get
				Return Me.m_WCFClientEndpointId
			End Get
			Set(ByVal value As Integer)
				m_WCFClientEndpointId = value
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

		Property Address() As String
			Get
				Return Me.m_Address
			End Get
			Set(ByVal value As String)
				m_Address = value
			End Set
		End Property

		Property Contract() As String
			Get
				Return Me.m_Contract
			End Get
			Set(ByVal value As String)
				m_Contract = value
			End Set
		End Property

		Property Binding() As WCFBinding
			Get
				Return Me.m_Binding
			End Get
			Set(ByVal value As WCFBinding)
				m_Binding = value
			End Set
		End Property
#End Region

#Region "Private Methods"
        'Description: This method loads properties from the dataRow passed in
        'Parameters: System.Data.DataRow
        'Return: N/A
        Private Sub LoadFromDataRow(ByVal row As System.Data.DataRow)
            ' Missing columns keep their defaults. A DBNull id throws on the DirectCast, while
            ' DBNull text columns load as empty strings.
            If (ValueExists("wcfclientendpoint_id", row)) Then
                Me.WCFClientEndpointId = DirectCast(row("wcfclientendpoint_id"), Integer)
            End If
            If (ValueExists("wcfbinding_id", row)) Then
                Me.WCFBindingId = DirectCast(row("wcfbinding_id"), Integer)
            End If
            If (ValueExists("name", row)) Then
                Me.Name = row("name").ToString()
            End If
            ' The address is read from the url_address column, not from a column named address.
            If (ValueExists("url_address", row)) Then
                Me.Address = row("url_address").ToString()
            End If
            If (ValueExists("contract", row)) Then
                Me.Contract = row("contract").ToString()
            End If
        End Sub

        'Description: This method checks if a value exists in the Datarow passed in
        'Parameters: System.Data.DataRow, String
        'Return: Boolean
        Private Overloads Function ValueExists(ByVal name As String, ByVal row As System.Data.DataRow) As Boolean
            Return row.Table.Columns.Contains(name)
        End Function

#End Region

#Region "Public Methods"
        'Description: This method gets the string value of this object
        'Parameters: N/A
        'Return: String
        Public Overrides Function ToString() As String
            ' Ids of 0 or less show as "New Endpoint". For example, an unsaved, unnamed endpoint
            ' gives "New Endpoint: Name: , Address: ".
            Return If(Me.WCFClientEndpointId > 0, "Endpoint(" + Me.WCFClientEndpointId.ToString() + ")", "New Endpoint") + ": Name: " + Me.Name + ", Address: " + Me.Address
        End Function
#End Region
    End Class

End Namespace
