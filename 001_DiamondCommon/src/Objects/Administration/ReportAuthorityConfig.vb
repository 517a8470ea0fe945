Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Administration
    ''' <summary>
    ''' Reporting - Authority Config.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "AuthorityConfig", "", New String() {"authority_id"})>
    Public Class ReportAuthorityConfig
        Inherits InsObject

#Region "Constructors"
#End Region

#Region " Field Declarations "
        ''' <summary>
        ''' With EmitDefaultValue off, a zero id is not sent and reads back as zero.
        ''' </summary>
        <DataField("authority_id")> <DataMember(Name:="AuthorityId", EmitDefaultValue:=False)> Protected m_AuthorityId As Integer
        <DataField("authoritygroup_id")> <DataMember(Name:="AuthorityGroupId", EmitDefaultValue:=False)> Protected m_AuthorityGroupId As Integer
        <DataField("description")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        ''' <summary>
        ''' An AmountFlag or Enabled of False is left out of the payload. The receiver still reads
        ''' False, since that is the Boolean default.
        ''' </summary>
        <DataField("amountflag")> <DataMember(Name:="AmountFlag", EmitDefaultValue:=False)> Protected m_AmountFlag As Boolean
        <DataField("enabled")> <DataMember(Name:="Enabled", EmitDefaultValue:=False)> Protected m_Enabled As Boolean
#End Region

#Region " Property Accessors "
        ''' <summary>
        ''' Gets or Sets the authority id.
        ''' </summary>
        Public Property AuthorityId() As Integer
            Get
                Return m_AuthorityId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_AuthorityId, Value, "AuthorityId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the authority group id.
        ''' </summary>
        Public Property AuthorityGroupId() As Integer
            Get
                Return m_AuthorityGroupId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_AuthorityGroupId, Value, "AuthorityGroupId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the description.
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the amount flag.
        ''' </summary>
        Public Property AmountFlag() As Boolean
            Get
                Return m_AmountFlag
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(m_AmountFlag, Value, "AmountFlag", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the enabled flag.
        ''' </summary>
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(m_Enabled, Value, "Enabled", True)
            End Set
        End Property
#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Fix to ensure that Diamond.Client.Common.Proxy.SerializeObject() does not cause ArgumentNullException for System.String if set to Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A blank or whitespace-only description is sent as absent. Example: "  " becomes
            ' Nothing here and reads back as "" on both sender and receiver.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Fix to ensure that Diamond.Client.Common.Proxy.SerializeObject() does not cause ArgumentNullException for System.String if set to Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores the sending object. No constructor sets Description, so a new instance
            ' still starts with it as Nothing until it is set or serialized.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' Fix to ensure that Diamond.Client.Common.Proxy.SerializeObject() does not cause ArgumentNullException for System.String if set to Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Deserialization runs no constructor, so an omitted Description arrives as Nothing
            ' and is made empty here.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region
    End Class
End Namespace
