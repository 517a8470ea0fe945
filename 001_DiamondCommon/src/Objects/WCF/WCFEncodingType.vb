Option Strict On

Imports System
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace Objects.WCF

	''' <summary>
	''' Stored message encoding setting: an id, a display description and the inner message encoding
	''' name.
	''' </summary>
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class WCFEncodingType
        Inherits InsObject


#Region "Data Fields"
		''' <summary>
		''' The data members are private auto properties. Contract names come from the attribute, so
		''' renaming a property does not change the wire format.
		''' </summary>
		<DataMember(Name:="WCFEncodingTypeId", EmitDefaultValue:=False)> Private Property m_WCFEncodingTypeId As Integer
		<DataMember(Name:="Description", EmitDefaultValue:=False)> Private Property m_Description As String = ""
		<DataMember(Name:="InnerMessageEncoding", EmitDefaultValue:=False)> Private Property m_InnerMessageEncoding As String = ""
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
            ' Fields whose column is missing keep their defaults, which are 0 and empty strings.
            LoadFromDataRow(row)
        End Sub

#Region "Properties"
        Property WCFEncodingTypeId() As Integer
            Get
                Return Me.m_WCFEncodingTypeId
            End Get
            Set(ByVal value As Integer)
                m_WCFEncodingTypeId = value
            End Set
        End Property

        Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Property InnerMessageEncoding() As String
            Get
                Return Me.m_InnerMessageEncoding
            End Get
            Set(ByVal value As String)
                m_InnerMessageEncoding = value
            End Set
        End Property
#End Region

#Region "Private Methods"
        'Description: This method loads properties from the dataRow passed in
        'Parameters: System.Data.DataRow
        'Return: N/A
        Private Sub LoadFromDataRow(ByVal row As System.Data.DataRow)
            If (ValueExists("dscr", row)) Then
                ' DBNull.ToString returns an empty string, so a null description loads as "".
                Me.Description = row("dscr").ToString()
            End If
            If (ValueExists("wcfencodingtype_id", row)) Then
                ' DirectCast needs an exact boxed Integer; DBNull or another numeric type throws.
                Me.WCFEncodingTypeId = DirectCast(row("wcfencodingtype_id"), Integer)
            End If
            If (ValueExists("inner_message_encoding", row)) Then
                Me.InnerMessageEncoding = row("inner_message_encoding").ToString()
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
            ' Returns the description, which is empty when none was loaded.
            Return Description
        End Function
#End Region
    End Class

End Namespace
