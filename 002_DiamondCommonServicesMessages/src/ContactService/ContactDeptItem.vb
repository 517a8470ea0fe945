' Carries one department row between service and client as a data contract. Each private field has
' a DataField name and a separate DataMember wire name. The properties only read and write those
' fields. Three serialization callbacks keep Dscr consistent. Before writing, a blank or
' whitespace Dscr is set to Nothing, so EmitDefaultValue:=False leaves it out of the message.
' After writing or reading, a Nothing Dscr is set back to String.Empty, so code using the object
' gets an empty string rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace ContactService
    <DataContract()> _
    Public Class ContactDeptItem
        Inherits Objects.InsObject

        ''' <summary>
        ''' Because EmitDefaultValue is False, an id of 0 is left out of the message, and the reader
        ''' sees 0 again as the Integer default.
        ''' </summary>
        <DataField("webcontactdepartment_id")>
        <DataMember(Name:="ContactDepartmentId", EmitDefaultValue:=False)>
        Private m_ContactDepartmentId As Integer

        <DataField("dscr")>
        <DataMember(Name:="Dscr", EmitDefaultValue:=False)>
        Private m_Dscr As String

        ''' <summary>
        ''' A False Active is also omitted and reads back as False, so the receiver cannot tell an
        ''' absent flag from an explicit False.
        ''' </summary>
        <DataField("active")>
        <DataMember(Name:="Active", EmitDefaultValue:=False)>
        Private m_Active As Boolean

        <DataField("tableorder")>
        <DataMember(Name:="TableOrder", EmitDefaultValue:=False)>
        Private m_TableOrder As Integer

        ''' <summary>
        ''' An unset Date equals Date.MinValue, which is the default, so it is not written at all.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Private m_PCAddedDate As Date

        <DataField("last_modified_date")>
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Private m_LastModifiedDate As Date

        Public Property ContactDepartmentId As Integer
            Get
                Return m_ContactDepartmentId
            End Get
            Set(value As Integer)
                m_ContactDepartmentId = value
            End Set
        End Property

        Public Property Dscr As String
            Get
                Return m_Dscr
            End Get
            Set(value As String)
                m_Dscr = value
            End Set
        End Property

        Public Property Active As Boolean
            Get
                Return m_Active
            End Get
            Set(value As Boolean)
                m_Active = value
            End Set
        End Property

        Public Property TableOrder As Integer
            Get
                Return m_TableOrder
            End Get
            Set(value As Integer)
                m_TableOrder = value
            End Set
        End Property

        Public Property PCAddedDate As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(value As Date)
                m_PCAddedDate = value
            End Set
        End Property

        Public Property LastModifiedDate As Date
            Get
                Return m_LastModifiedDate
            End Get
            Set(value As Date)
                m_LastModifiedDate = value
            End Set
        End Property

        ''' <summary>
        ''' Whitespace is lost here: a Dscr of three spaces becomes Nothing, then OnSerializedMethod
        ''' turns it into an empty string, so the object holds an empty string once it has been
        ''' serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'handle null strings
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'handle null strings
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub
        ''' <summary>
        ''' A message without Dscr leaves the field Nothing after a read, and this step turns it
        ''' into an empty string.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'handle null strings
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub
    End Class
End Namespace
