' Maps one row of the ClaimLnWitnessEmailLink table, which ties a loss-notice witness to an email
' record. The DataTable attribute names the table and lists all five columns. Each field is bound
' to its column through DataField and to the data contract through DataMember, and every setter
' goes through SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.LossNotice
    ''' <summary>
    ''' The contract name ClaimLossNoticeWitnessEmailLink differs from the class name, so serialized
    ''' data carries the contract name.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="ClaimLossNoticeWitnessEmailLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "ClaimLnWitnessEmailLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnwitness_num", "nameaddresssource_id", "email_id"})> _
Public Class ClaimLnWitnessEmailLink
        Inherits InsObject

#Region "Class fields"
        ''' <summary> Claim Ln Master Id. </summary>
        <[DataField]("claimlnmaster_id")> _
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Protected m_ClaimLnMasterId As IdValue

        ''' <summary> Claim Ln Image Number. </summary>
        <[DataField]("claimlnimage_num")> _
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnImageNum As Integer

        ''' <summary> Claim Ln Witness Number. </summary>
        <[DataField]("claimlnwitness_num")> _
        <DataMember(Name:="ClaimLnWitnessNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnWitnessNum As Integer

        ''' <summary> Name Address Source Id. </summary>
        <[DataField]("nameaddresssource_id")> _
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Protected m_NameAddressSourceId As Integer

        ''' <summary> Email Id. </summary>
        <[DataField]("email_id")> _
        <DataMember(Name:="EmailId", EmitDefaultValue:=False)> _
        Protected m_EmailId As Integer

#End Region

#Region "Constructors and Initializers"

#End Region

#Region "Class properties"

        Public Property ClaimLnMasterId() As IdValue
            Get
                ' The first read creates an empty IdValue, so callers never get Nothing, but
                ' reading the property also sets the field.
                If Me.m_ClaimLnMasterId Is Nothing Then Me.m_ClaimLnMasterId = New IdValue()
                Return Me.m_ClaimLnMasterId
            End Get
            Set(ByVal value As IdValue)
                ' The setter can still store Nothing, and the next read then replaces it with a
                ' new IdValue.
                SetFieldValue(Me.m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return Me.m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property ClaimLnWitnessNum() As Integer
            Get
                Return Me.m_ClaimLnWitnessNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_ClaimLnWitnessNum, value, "ClaimLnWitnessNum", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property EmailId() As Integer
            Get
                Return Me.m_EmailId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_EmailId, value, "EmailId", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
