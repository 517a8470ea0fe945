' Carries one claimant's summary within ClaimsDownload: claim control id, claimant number and
' type, display name and reported date, each mapped by DataField and exposed as a data contract
' member. Setters go through SetFieldValue, and three serialization callbacks touch only the name,
' turning a blank name into Nothing for the write and back into String.Empty afterward and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty.IVANS.ClaimsDownload
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimantInfo

        Inherits InsObject

        ''' <summary>
        ''' These members keep the default EmitDefaultValue, so a Nothing name is written as a null
        ''' entry rather than omitted; the fields are also Private here, not Protected.
        ''' </summary>
        <DataMember()>
        <DataField("claimcontrol_id", True)>
        Private m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        <DataMember()>
        <DataField("claimant_num", True)>
        Private m_ClaimantNum As Integer
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum")
            End Set
        End Property

        <DataMember()>
        <DataField("claimanttype_id", True)>
        Private m_ClaimantTypeId As Integer
        Public Property ClaimantTypeId() As Integer
            Get
                Return m_ClaimantTypeId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantTypeId, value, "ClaimantTypeId")
            End Set
        End Property

        <DataMember()>
        <DataField("display_name", True)>
        Private m_ClaimantName As String
        Public Property ClaimantName() As String
            Get
                Return m_ClaimantName
            End Get

            Set(ByVal value As String)
                SetFieldValue(m_ClaimantName, value, "ClaimantName")
            End Set
        End Property

		''' <summary>
		''' The reported date gets no empty-versus-nothing handling in the callbacks below, unlike
		''' the name.
		''' </summary>
		<DataMember()>
		<DataField("reported_date", True)>
		Private m_ReportedDate As InsDateTime
		Public Property ReportedDate() As InsDateTime
			Get
				Return m_ReportedDate
			End Get

			Set(ByVal value As InsDateTime)
				SetFieldValue(m_ReportedDate, value, "ReportedDate")
			End Set
		End Property
		Public Sub New()

        End Sub

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A name of only spaces is written as null and afterward becomes String.Empty, so its
            ' spaces are not kept.
            If String.IsNullOrWhiteSpace(m_ClaimantName) Then m_ClaimantName = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClaimantName Is Nothing Then m_ClaimantName = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' m_ClaimantName has no initializer and deserialization skips the constructor, so a
            ' missing or null name would otherwise stay Nothing.
            If m_ClaimantName Is Nothing Then m_ClaimantName = String.Empty
        End Sub

	End Class

End Namespace
