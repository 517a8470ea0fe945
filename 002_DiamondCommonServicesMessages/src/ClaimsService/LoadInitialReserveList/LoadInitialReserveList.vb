' Messages for listing claim initial reserves, with the request carrying CompanyId, StateId and
' LobId. The response returns an InsCollection of ClaimInitialReserve plus a VersionId. The
' request ids and VersionId are all set through the inherited SetFieldValue, and each Integer is
' dropped from the message when it is 0.
Namespace ClaimsService.LoadInitialReserveList
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a CompanyId of 0 is never written and the receiver reads 0
        ''' again, so a 0 sent on purpose cannot be told apart from an unset value.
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
        ''' All three setters pass the property name as a string to SetFieldValue. If a property is
        ''' renamed without updating its string, the two no longer match.
        ''' </summary>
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
    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Claims.ClaimInitialReserve))>
    Public Class ResponseData
        Inherits Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' The KnownType on the class names ClaimInitialReserve, the element type of this
        ''' collection. A new response holds an empty collection, while a deserialized one holds
        ''' Nothing if the element was missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimInitialReserve", EmitDefaultValue:=False)>
        Private m_ClaimInitialReserve As Common.Objects.InsCollection(Of Common.Objects.Claims.ClaimInitialReserve) = New Common.Objects.InsCollection(Of Common.Objects.Claims.ClaimInitialReserve)

        ''' <summary>
        ''' Its DataField attribute passes a second argument, True, which the request ids do not.
        ''' Its setter goes through SetFieldValue even though it sits on a response.
        ''' </summary>
        <Common.Attributes.DataField("version_id", True)>
        <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        Public Property ClaimInitialReserve() As Common.Objects.InsCollection(Of Common.Objects.Claims.ClaimInitialReserve)
            Get
                Return (m_ClaimInitialReserve)
            End Get
            Set(value As Common.Objects.InsCollection(Of Common.Objects.Claims.ClaimInitialReserve))
                m_ClaimInitialReserve = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadInitialReserveList.Request")>
    Public Class Request
        Inherits Common.Services.Messages.RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadInitialReserveList.Response")>
    Public Class Response
        Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

    End Class
End Namespace
