' Carries four agency values (AgencyInfoAgencyName, AgencyCodes, AgencySubProdName and
' AgencyInfoAgencyId) on top of the shared agency type. It uses its own contract name,
' BillingAgencyInfo. Each property reads its protected field directly and writes through the
' inherited SetFieldValue, passing the wire name and True. The three serialization callbacks form
' a cycle on the string fields. Before writing, blank strings become Nothing so that
' EmitDefaultValue drops them. After writing, and after reading, Nothing becomes String.Empty
' again, so callers see empty strings rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes

Namespace Objects.Billing
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="BillingAgencyInfo")>
    Public Class AgencyInfo
		Inherits Diamond.Common.Objects.AgencyInfo

#Region "Property Declarations"
		''' <summary>
		''' Each field pairs a DataField source name with a DataMember wire name.
		''' EmitDefaultValue:=False omits the member when it holds its default: Nothing for the
		''' strings and 0 for the id.
		''' </summary>
		<DataField("agency_name", True)>
        <DataMember(Name:="AgencyInfoAgencyName", EmitDefaultValue:=False)>
        Protected m_AgencyInfoAgencyName As String
        ''' <summary>
        ''' The wire name is AgencyCodes, in the plural, while the field and DataField names are
        ''' singular, so any client contract has to use AgencyCodes.
        ''' </summary>
        <DataField("code", True)>
        <DataMember(Name:="AgencyCodes", EmitDefaultValue:=False)>
        Protected m_AgencyCode As String
        <DataField("subprod_name", True)>
        <DataMember(Name:="AgencySubProdName", EmitDefaultValue:=False)>
        Protected m_AgencySubProdName As String
        ''' <summary>
        ''' An id of 0 is not written, so a receiver gets 0 whether the id was set to 0 or left
        ''' unset.
        ''' </summary>
        <DataField("agency_id", True)>
        <DataMember(Name:="AgencyInfoAgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyInfoAgencyId As Integer
#End Region

#Region "Constructors"

        Public Sub New()
            MyBase.New()


            ' The strings start as String.Empty so that getters on a new instance do not return
            ' Nothing. The id stays at 0.
            m_AgencyInfoAgencyName = String.Empty
            m_AgencyCode = String.Empty
            m_AgencySubProdName = String.Empty

        End Sub

#End Region

#Region "Public Properties"

        Public Property AgencyInfoAgencyName() As String
            Get
                Return m_AgencyInfoAgencyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AgencyInfoAgencyName, value, "AgencyInfoAgencyName", True)
            End Set
        End Property

        Public Property AgencyCodes() As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AgencyCode, value, "AgencyCodes", True)
            End Set
        End Property
        Public Property AgencySubProdName() As String
            Get
                Return m_AgencySubProdName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AgencySubProdName, value, "AgencySubProdName", True)
            End Set
        End Property

        Public Property AgencyInfoAgencyId() As Integer
            Get
                Return m_AgencyInfoAgencyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_AgencyInfoAgencyId, value, "AgencyInfoAgencyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before serialization. A name of "" or "  " is set to Nothing here so that it
        ''' is left out of the payload.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_AgencyInfoAgencyName) Then m_AgencyInfoAgencyName = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then m_AgencyCode = Nothing
            If String.IsNullOrWhiteSpace(m_AgencySubProdName) Then m_AgencySubProdName = Nothing

        End Sub

        ''' <summary>
        ''' Undoes the nulling after writing. A value that was whitespace, such as "  ", comes back
        ''' as String.Empty rather than its original text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_AgencyInfoAgencyName Is Nothing Then m_AgencyInfoAgencyName = String.Empty
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
            If m_AgencySubProdName Is Nothing Then m_AgencySubProdName = String.Empty

        End Sub

        ''' <summary>
        ''' Deserialization does not run the constructor, so members missing from the payload stay
        ''' Nothing. This restores the String.Empty defaults that New sets.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_AgencyInfoAgencyName Is Nothing Then m_AgencyInfoAgencyName = String.Empty
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
            If m_AgencySubProdName Is Nothing Then m_AgencySubProdName = String.Empty
        End Sub
#End Region

	End Class
End Namespace
