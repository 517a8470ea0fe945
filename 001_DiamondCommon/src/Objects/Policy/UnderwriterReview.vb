' Records who approved a policy image and when, as a data contract object whose DataTable
' attribute names PolicyImageUnderwriterReview with policy_id and policyimage_num. The user id and
' approval date name columns, while ApprovedByName is a data contract member only. A blank name
' and an empty date are cleared before writing so they are omitted, and restored after writing and
' after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable( _
       "Connection_Company", _
       "PolicyImageUnderwriterReview", _
       "", _
        "policy_id", "policyimage_num")> _
    Public Class UnderwriterReview
        Inherits InsPolicyObject

        Public Sub New()
            m_ApprovedByName = String.Empty
        End Sub

        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer
        <DataField("approved_date"), DataMember(Name:="ApprovedDate", EmitDefaultValue:=False)> _
        Private m_ApprovedDate As InsDateTime
        ''' <summary>
        ''' Has no DataField attribute, so unlike the two fields above it names no column.
        ''' </summary>
        <DataMember(Name:="ApprovedByName", EmitDefaultValue:=False)> _
        Private m_ApprovedByName As String


        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ApprovedDate() As InsDateTime
            Get
                Return m_ApprovedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ApprovedDate, value, "ApprovedDate", True)
            End Set
        End Property

        Public Property ApprovedByName() As String
            Get
                Return m_ApprovedByName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ApprovedByName, value, "ApprovedByName", True)
            End Set
        End Property

#Region "Serialization Event Handlers"

        ''' <summary>
        ''' An ApprovedByName of spaces becomes Nothing and is not written, and an empty
        ''' ApprovedDate is switched by SetToNothing to its nothing state before writing.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ApprovedByName) Then m_ApprovedByName = Nothing
            If m_ApprovedDate.IsEmpty() Then m_ApprovedDate.SetToNothing()
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ApprovedByName Is Nothing Then m_ApprovedByName = String.Empty
            If m_ApprovedDate.IsNothing Then m_ApprovedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' The constructor sets ApprovedByName to String.Empty but does not run during
        ''' deserialization, so this restores that default and puts a nothing-state date back to
        ''' empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ApprovedByName Is Nothing Then m_ApprovedByName = String.Empty
            If m_ApprovedDate.IsNothing Then m_ApprovedDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
