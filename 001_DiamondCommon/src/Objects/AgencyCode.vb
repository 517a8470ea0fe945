' Pairs an agency id with a code string and keeps Code non-null. The constructor starts Code
' empty; the callbacks send a blank code as Nothing, so it is omitted, then set it back to empty
' after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <System.Diagnostics.DebuggerStepThrough()>
    <DataTable("connection_company", "AgencyCodeList", "", New String() {"agency_id", "code"})>
    Public Class AgencyCode
        Inherits InsObject

        'Constructor
        Public Sub New()
            m_Code = String.Empty
        End Sub

        'Properties
        <DataField("agency_id")>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        <DataField("code")>
        <DataMember(Name:="Code", EmitDefaultValue:=False)>
        Protected m_Code As String
        Public Property Code() As String
            Get
                Return Me.m_Code
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Code, value, "Code", True)
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' A whitespace-only code such as " " becomes "" here, not its original value.
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
        ''' <summary>
        ''' Needed because deserialization does not run the constructor, so an omitted Code would
        ''' otherwise remain Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub

    End Class
End Namespace
