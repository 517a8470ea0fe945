' Defines two small serializable records, PrinterTypes and Agency, each holding an integer key and
' one string. Every setter passes the new value, the property name and a flag to the inherited
' SetFieldValue instead of writing the field itself. The string is kept non-null in memory. The
' constructor starts it at String.Empty. Around serialization a blank value becomes Nothing just
' before writing and String.Empty just after. Deserialization fills in String.Empty when the
' member was absent.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes


Namespace Objects.AgencyAdministration

    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PrinterType", "", {"printertype_id"})>
    Public Class PrinterTypes
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue:=False a key of 0 is left out of the data contract output, and a
        ''' reader that finds no PrinterTypeID keeps 0.
        ''' </summary>
        <DataField("printertype_id")> <DataMember(Name:="PrinterTypeID", EmitDefaultValue:=False)> Private m_PrinterTypeID As Integer
        Public Property PrinterTypeID() As Integer
            Get
                Return m_PrinterTypeID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PrinterTypeID, Value, "PrinterTypeID", True)
            End Set
        End Property

        <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Sub New()
            m_Description = String.Empty
        End Sub
        ''' <summary>
        ''' Convert "" to null, so no value is serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace also catches whitespace, so a Description of three spaces is
            ' written as absent and, once OnSerializedMethod runs, reads back as String.Empty
            ' rather than the spaces.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub
        ''' <summary>
        ''' Convert null to "", so no value isn't serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
        ''' <summary>
        ''' Convert missing value to "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Deserialization does not run the constructor, so without this hook a missing
            ' Description would stay Nothing instead of String.Empty.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
    End Class

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over the property bodies and hooks of Agency;
    ''' unlike PrinterTypes it inherits Entity rather than InsObject.
    ''' </summary>
    <Serializable> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <DebuggerStepThrough()>
    <DataTable("connection_company", "Agency", "agency_id", {"agency_id"})>
    Public Class Agency
        Inherits Entity

        <DataField("agency_id")> <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        <DataField("code")> <DataMember(Name:="Code", EmitDefaultValue:=False)> Protected m_Code As String
        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Code, Value, "Code", True)
            End Set
        End Property

        Public Sub New()
            m_Code = String.Empty
        End Sub
        ''' <summary>
        ''' Convert "" to null, so no value is serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
        End Sub
        ''' <summary>
        ''' Convert null to "", so no value isn't serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
        ''' <summary>
        ''' Convert missing value to "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
    End Class
End Namespace
