Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.Lookup.Advanced

    ''' <summary>
    ''' The <see cref="Field"/> model class defines a set of commonly used properties and functions
    ''' that are used to retrieve and save field-level data.
    ''' </summary>
    ''' <remarks>
    ''' The decision to use the <see cref="Field"/> to retrieve and store data within the Common 
    ''' Libraries and the Application stack is totally left up to the developers creating that 
    ''' application or service.</remarks>
    ''' <seealso href="../../../Common_Libraries/Objects/Lookup/Field_NET.htm">Field Properties</seealso>
    <Serializable, IdField, DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class Field
        Inherits InsObject

#Region "Internal Members"
        ''' <summary>
        ''' The internal variable for holding the Description
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("description")>
        Protected m_Description As String
        ''' <summary>
        ''' The internal variable for holding Search Column 
        ''' </summary>
        <DataMember(Name:="SearchColumn", EmitDefaultValue:=False), DataField("searchcolumn")>
        Protected m_SearchColumn As String
        ''' <summary>
        ''' The internal variable for holding GroupNum
        ''' </summary>
        <DataMember(Name:="GroupNum", EmitDefaultValue:=False), DataField("groupnum")>
        Protected m_GroupNum As Integer
        ''' <summary>
        ''' The internal variable for holding Describing Field
        ''' </summary>
        <DataMember(Name:="DescribingField", EmitDefaultValue:=False), DataField("describingfield")>
        Protected m_DescribingField As String
        ''' <summary>
        ''' The internal variable for holding the Key Field
        ''' </summary>
        <DataMember(Name:="KeyField", EmitDefaultValue:=False), DataField("keyfield")>
        Protected m_KeyField As String
        ''' <summary>
        ''' The internal variable for holding the DataTypeId
        ''' </summary>
        <DataMember(Name:="DataTypeId", EmitDefaultValue:=False), DataField("datatype_id")>
        Protected m_DataTypeId As Integer

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Creates a new instance of the <see cref="Field" /> class.
        ''' </summary>
        Public Sub New()
        End Sub
#End Region

#Region "Serialization Handler"
        ''' <summary>
        ''' The serialization handler for null string values.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' These follow the same rule as the other lookup models: blank or whitespace-only
            ' strings become Nothing so EmitDefaultValue:=False leaves them out of the payload.
            ' GroupNum and DataTypeId have no entry. A value of 0 is left out by EmitDefaultValue
            ' alone and reads back as 0.
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_SearchColumn) Then
                Me.m_SearchColumn = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_DescribingField) Then
                Me.m_DescribingField = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_KeyField) Then
                Me.m_KeyField = Nothing
            End If
        End Sub
        
        ''' <summary>
        ''' The serialization handler for null string values.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs on this instance after writing. It turns every Nothing among the four
            ' string fields, including ones never assigned, into String.Empty. Whitespace-only
            ' text comes back as String.Empty, not as its original spaces.
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
            If Me.m_SearchColumn Is Nothing Then
                Me.m_SearchColumn = String.Empty
            End If
            If Me.m_DescribingField Is Nothing Then
                Me.m_DescribingField = String.Empty
            End If
            If Me.m_KeyField Is Nothing Then
                Me.m_KeyField = String.Empty
            End If
        End Sub
        
        ''' <summary>
        ''' The serialization handler for null string values.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The serializer does not run New, so any string left out of the payload arrives as
            ' Nothing. This restores all four string fields to String.Empty. A Field built with
            ' New still returns Nothing from these getters until it goes through a serialization
            ' pass.
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
            If Me.m_SearchColumn Is Nothing Then
                Me.m_SearchColumn = String.Empty
            End If
            If Me.m_DescribingField Is Nothing Then
                Me.m_DescribingField = String.Empty
            End If
            If Me.m_KeyField Is Nothing Then
                Me.m_KeyField = String.Empty
            End If
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' The property for the Field Description value
        ''' </summary>
        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal value As String)
                ' The property name is passed as literal text, so renaming the property does not
                ' update this string.
                SetFieldValue(Of String)(Me.m_Description, value, "Description", True)
            End Set
        End Property
        
        ''' <summary>
        ''' The property for the Field SearchColumn value
        ''' </summary>
        Public Property SearchColumn() As String
            Get
                Return Me.m_SearchColumn
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_SearchColumn, value, "SearchColumn", True)
            End Set
        End Property
        
        ''' <summary>
        ''' The property for the Field GroupNum value
        ''' </summary>
        Public Property GroupNum() As Integer
            Get
                Return Me.m_GroupNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_GroupNum, value, "GroupNum", True)
            End Set
        End Property
        
        ''' <summary>
        ''' The property for the Field DescribingField value
        ''' </summary>
        Public Property DescribingField() As String
            Get
                Return Me.m_DescribingField
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DescribingField, value, "DescribingField", True)
            End Set
        End Property
        
        ''' <summary>
        ''' The property for the Field KeyField value
        ''' </summary>
        Public Property KeyField() As String
            Get
                Return Me.m_KeyField
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_KeyField, value, "KeyField", True)
            End Set
        End Property
        
        ''' <summary>
        ''' The property for the DataTypeId value
        ''' </summary>
        Public Property DataTypeId() As Integer
            Get
                Return Me.m_DataTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_DataTypeId, value, "DataTypeId", True)
            End Set
        End Property
#End Region

    End Class
    
End Namespace
