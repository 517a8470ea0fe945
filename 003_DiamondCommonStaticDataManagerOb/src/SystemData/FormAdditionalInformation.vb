' Holds one additional-information entry for a form version: its id, the form version id, a data
' type id, a length, a detail status code id, a default value text, a screen order, a parent entry
' id and a required flag, on top of the inherited description members. The row constructors pass a
' DataRow to the base, and LoadObjectSpecificFromDataRow reads all nine columns, so a row lacking
' any of them raises ArgumentException. Three fields are Protected and omitted from serialized
' output when they hold their default value.
Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Defines the Database entity object FormAdditionalInformation.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FormAdditionalInformation : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="FormAdditionalInformationId")> _
        Private m_FormAdditionalInformationId As Integer
        <System.Runtime.Serialization.DataMember(name:="FormVersionId")> _
        Private m_FormVersionId As Integer
        <System.Runtime.Serialization.DataMember(name:="DataTypeId")> _
        Private m_DataTypeId As Integer
        <System.Runtime.Serialization.DataMember(name:="Length")> _
        Private m_Length As Integer
        <System.Runtime.Serialization.DataMember(name:="DetailStatusCodeId")> _
        Private m_DetailStatusCodeId As Integer
        <System.Runtime.Serialization.DataMember(name:="DefaultValue")> _
        Private m_DefaultValue As String
        ''' <summary>
        ''' With EmitDefaultValue False, a ScreenOrder of 0 is left out of the serialized output; on
        ''' reading it back the absent member stays 0, so the round trip keeps the value. Being
        ''' Protected, the field can also be set by derived classes without going through the
        ''' property.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="ScreenOrder", EmitDefaultValue:=False)> _
        Protected m_ScreenOrder As Integer
        ''' <summary>
        ''' A parent id of 0 is likewise not written when serializing and comes back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="ParentFormAdditionalInformationId", EmitDefaultValue:=False)> _
        Protected m_ParentFormAdditionalInformationId As Integer
        ''' <summary>
        ''' IsRequired is written only when True; a False value is omitted and reads back as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="IsRequired", EmitDefaultValue:=False)> _
        Protected m_IsRequired As Boolean

        ''' <summary>
        ''' Leaves every field at its default, 0, Nothing or False, until the properties are set.
        ''' </summary>
        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Sub New(ByVal drv As System.Data.DataRowView)
            ' drv.Row unwraps the view so the row-based base constructor is shared; a Nothing view
            ' throws NullReferenceException.
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

        ''' <summary>
        ''' Populates the class from a specific row within a DataTable.
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Each CInt here raises InvalidCastException on DBNull, so all five integer columns
            ' read with CInt must be non-null.
            FormAdditionalInformationId = CInt(dr("formadditionalinformation_id"))
            FormVersionId = CInt(dr("formversion_id"))
            DataTypeId = CInt(dr("datatype_id"))
            ' Length is read as a plain integer; nothing here checks it against the default
            ' value's length or forbids 0 or negative values.
            Length = CInt(dr("length"))
            DetailStatusCodeId = CInt(dr("detailstatuscode_id"))
            ' CStr raises InvalidCastException on DBNull, unlike the ToString reads in other row
            ' loaders, so default_value must hold text; an empty string loads normally.
            DefaultValue = CStr(dr("default_value"))
            ' Convert.ToInt32 also raises InvalidCastException on DBNull, and rounds a fractional
            ' value half to even, so 2.5 gives 2 and 3.5 gives 4.
            ScreenOrder = Convert.ToInt32(dr("screen_order"))
            ' A row must therefore store this parent id as a number, not DBNull; a value of 0
            ' loads as 0 and is then omitted when serializing.
            ParentFormAdditionalInformationId = Convert.ToInt32(dr("parent_formadditionalinformation_id"))
            ' Convert.ToBoolean maps a nonzero number to True and 0 to False, accepts the text
            ' "True" or "False", and raises on DBNull.
            IsRequired = Convert.ToBoolean(dr("is_required"))
        End Sub

        ''' <summary>
        ''' Get/set the FormAdditionalInformationId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FormAdditionalInformationId() As Integer
            Set(ByVal Value As Integer)
                m_FormAdditionalInformationId = Value
            End Set
            Get
                Return m_FormAdditionalInformationId
            End Get
        End Property

        ''' <summary>
        ''' Get/set the FormVersionId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FormVersionId() As Integer
            Set(ByVal Value As Integer)
                m_FormVersionId = Value
            End Set
            Get
                Return m_FormVersionId
            End Get
        End Property

        ''' <summary>
        ''' Get/set the DataTypeId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DataTypeId() As Integer
            Set(ByVal Value As Integer)
                m_DataTypeId = Value
            End Set
            Get
                Return m_DataTypeId
            End Get
        End Property

        ''' <summary>
        ''' Get/set the Length.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Length() As Integer
            Set(ByVal Value As Integer)
                m_Length = Value
            End Set
            Get
                Return m_Length
            End Get
        End Property

        ''' <summary>
        ''' Get/set the DetailStatusCodeId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DetailStatusCodeId() As Integer
            Set(ByVal Value As Integer)
                m_DetailStatusCodeId = Value
            End Set
            Get
                Return m_DetailStatusCodeId
            End Get
        End Property

        ''' <summary>
        ''' Get/set the DefaultValue.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DefaultValue() As String
            Set(ByVal Value As String)
                m_DefaultValue = Value
            End Set
            Get
                Return m_DefaultValue
            End Get
        End Property

        ''' <summary>
        ''' Get/set the ScreenOrder.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ScreenOrder() As Integer
            Set(ByVal Value As Integer)
                m_ScreenOrder = Value
            End Set
            Get
                Return m_ScreenOrder
            End Get
        End Property


        ''' <summary>
        ''' Get/set the ParentFormAdditionalInformationId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ParentFormAdditionalInformationId() As Integer
            Set(ByVal Value As Integer)
                m_ParentFormAdditionalInformationId = Value
            End Set
            Get
                Return m_ParentFormAdditionalInformationId
            End Get
        End Property

        ''' <summary>
        ''' Get/set the IsRequired.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property IsRequired() As Boolean
            Set(ByVal Value As Boolean)
                m_IsRequired = Value
            End Set
            Get
                Return m_IsRequired
            End Get
        End Property

    End Class
End Namespace
