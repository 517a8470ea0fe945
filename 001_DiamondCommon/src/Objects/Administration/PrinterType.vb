Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Administration
    ''' <summary>
    ''' Printer Type
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "PrinterType", "printertype_id", New String() {"printertype_id"})> _
    Public Class PrinterType
        Inherits InsObject

#Region "Constructors"
        ''' <summary>
        ''' Constructor
        ''' </summary>
        Public Sub New()
            ' Description starts empty. Deserialized objects skip this constructor and get the
            ' same value from OnDeserializedMethod.
            m_Description = String.Empty
        End Sub
#End Region

#Region " Field Declarations "

        ''' <summary>
        ''' PrinterType id
        ''' </summary>
        <DataField("printertype_id")> <DataMember(Name:="PrinterTypeId", EmitDefaultValue:=False)> Protected m_PrinterTypeId As Integer

        ''' <summary>
        ''' Printer Type Description
        ''' </summary>
        <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String

#End Region

#Region " Property Accessors "

        ''' <summary>
        ''' PrinterType id
        ''' </summary>
        Public Property PrinterTypeId() As Integer
            Get
                Return m_PrinterTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_PrinterTypeId, Value, "PrinterTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Printer Type Description
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Fix to ensure that Diamond.Client.Common.Proxy.SerializeObject() does not cause ArgumentNullException for System.String if set to Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A blank or whitespace-only description is sent as absent. Example: "  " reads back
            ' as "" on both sender and receiver.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Fix to restore nulls to the hydrated object.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores the sending object so Description is never left Nothing after a send.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' Ensure that Diamond.Client.Common.Proxy.SerializeObject() does not break if there are NULL values in the database. 
        ''' </summary>
        <Global.System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' An omitted Description arrives as Nothing because no constructor runs on
            ' deserialization.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region

    End Class
End Namespace
