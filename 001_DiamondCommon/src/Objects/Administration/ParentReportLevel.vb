Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Administration
    ''' <summary>
    ''' Reporting - Parent Report Level.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company_Static", "ReportLevel", "", New String() {"ReportLevelId"})>
    Public Class ParentReportLevel
        Inherits InsObject
#Region "Constructors"
#End Region

#Region " Field Declarations "
 		''' <summary>
 		''' The wire names are ReportLevelId and Dscr, not the vntKey and vntText field names. With
 		''' EmitDefaultValue off, a zero id is left out of the payload and reads back as zero.
 		''' </summary>
 		<DataField("vntKey")> <DataMember(Name:="ReportLevelId", EmitDefaultValue:=False)> Protected m_ReportLevelId As Integer 
		<DataField("vntText")> <DataMember(Name:="Dscr", EmitDefaultValue:=False)> Protected m_Dscr As String 
#End Region

#Region " Property Accessors "
        ''' <summary>
        ''' Gets or Sets the report level identifier.
        ''' </summary>
        Public Property ReportLevelId() As Integer
            Get
                Return m_ReportLevelId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_ReportLevelId, Value, "ReportLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the description.
        ''' </summary>
        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Dscr, Value, "Dscr", True)
            End Set
        End Property
#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Fix to ensure that Diamond.Client.Common.Proxy.SerializeObject() does not cause ArgumentNullException for System.String if set to Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A blank or whitespace-only description is sent as absent. Example: a Dscr of "  "
            ' becomes Nothing here and reads back as "" on both sender and receiver.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Fix to ensure that Diamond.Client.Common.Proxy.SerializeObject() does not cause ArgumentNullException for System.String if set to Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Undoes the step above on the sending object. No constructor sets Dscr, so a new
            ' instance still starts with it as Nothing until it is set or serialized.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' Fix to ensure that Diamond.Client.Common.Proxy.SerializeObject() does not cause ArgumentNullException for System.String if set to Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Deserialization runs no constructor, so an omitted Dscr arrives as Nothing and
            ' becomes empty here.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub
#End Region
    End Class
End Namespace
