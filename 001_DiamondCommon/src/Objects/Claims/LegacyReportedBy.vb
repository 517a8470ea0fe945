' Records who reported a claim and how: a lazily created LegacyEntity for the reporter, a reported
' date and two integer ids, all held in protected fields behind pass-through properties.
' EmitDefaultValue False drops any member still at its default, so a 0 id or a DateTime.MinValue
' date never reaches the serialized form.
Namespace Objects.Claims

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Name:="LegacyReportedBy", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyReportedBy
        Inherits Object

#Region " Public Class Member Variables "

        ''' <summary>
        ''' The ReportedBy getter fills this field on first read, after which serialization includes
        ''' it unless it is set back to Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ReportedBy", EmitDefaultValue:=False)> _
         Protected m_ReportedBy As LegacyEntity
        <System.Runtime.Serialization.DataMember(Name:="ReportedDate", EmitDefaultValue:=False)> _
         Protected m_ReportedDate As DateTime
        <System.Runtime.Serialization.DataMember(Name:="ClaimReportedById", EmitDefaultValue:=False)> _
         Protected m_ClaimReportedById As Integer
        <System.Runtime.Serialization.DataMember(Name:="ClaimReportedByMethodId", EmitDefaultValue:=False)> _
         Protected m_ClaimReportedByMethodId As Integer
#End Region

#Region " Public Class Methods "

#End Region

#Region " Public Class Properties "

        Public Property ReportedBy() As LegacyEntity
            Get
                ' Assigning Nothing is allowed but lasts only until the next read, which swaps in
                ' a new empty LegacyEntity.
                If m_ReportedBy Is Nothing Then
                    m_ReportedBy = New LegacyEntity
                End If
                Return m_ReportedBy
            End Get
            Set(ByVal value As LegacyEntity)
                m_ReportedBy = value
            End Set
        End Property
        Public Property ReportedDate() As DateTime
            Get
                Return m_ReportedDate
            End Get
            Set(ByVal value As DateTime)
                m_ReportedDate = value
            End Set
        End Property
        Public Property ClaimReportedById() As Integer
            Get
                Return m_ClaimReportedById
            End Get
            Set(ByVal value As Integer)
                m_ClaimReportedById = value
            End Set
        End Property
        Public Property ClaimReportedByMethodId() As Integer
            Get
                Return m_ClaimReportedByMethodId
            End Get
            Set(ByVal value As Integer)
                m_ClaimReportedByMethodId = value
            End Set
        End Property
#End Region

    End Class

End Namespace
