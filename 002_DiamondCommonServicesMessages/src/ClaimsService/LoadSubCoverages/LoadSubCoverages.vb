' Request and response messages for LoadSubCoverages. The request identifies what to load by
' VersionId and ClaimCoverageCodeId, both Long and assigned directly. It also carries CompanyId,
' StateId and LobId, which are Integer and set through SetFieldValue. The response returns an
' InsCollection of VersionSetup named SubCoverage, with VersionSetup registered as a known type.
Namespace ClaimsService.LoadSubCoverages

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Sent as VersionId and omitted when it is 0, like every id in this request.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Long

        ''' <summary>
        ''' This field and the next two carry the DataField names company_id, state_id and lob_id,
        ''' the same tagging the initial reserve requests use.
        ''' </summary>
        <Common.Attributes.DataField("company_id")>
        <System.Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        <Common.Attributes.DataField("state_id")>
        <System.Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        <Common.Attributes.DataField("lob_id")>
        <System.Runtime.Serialization.DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

        ''' <summary>
        ''' No member sets an Order, so the data contract serializer writes them alphabetically by
        ''' element name after RequestDataBase's members. That puts ClaimCoverageCodeId first, then
        ''' CompanyId, LobId, StateId and VersionId, even though it is declared last.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimCoverageCodeId", EmitDefaultValue:=False)>
        Private m_ClaimCoverageCodeId As Long

        Public Property VersionId() As Long
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Long)
                m_VersionId = value
            End Set
        End Property
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property

        ''' <summary>
        ''' Assigned directly, as VersionId is, while the Integer ids go through SetFieldValue.
        ''' </summary>
        Public Property ClaimCoverageCodeId() As Long
            Get
                Return m_ClaimCoverageCodeId
            End Get
            Set(ByVal value As Long)
                m_ClaimCoverageCodeId = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Administration.VersionSetup))>
    Public Class ResponseData
        Inherits Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' Empty on a new response; after deserialization it is Nothing if the element was absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SubCoverage", EmitDefaultValue:=False)>
        Private m_SubCoverage As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup) = New Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup)

        Public Property SubCoverage() As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup)
            Get
                Return (m_SubCoverage)
            End Get
            Set(value As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup))
                m_SubCoverage = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadSubCoverages.Request")>
    Public Class Request
        Inherits Common.Services.Messages.RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadSubCoverages.Response")>
    Public Class Response
        Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

    End Class
End Namespace
