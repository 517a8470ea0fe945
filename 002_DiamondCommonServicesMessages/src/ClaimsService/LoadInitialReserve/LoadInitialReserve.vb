' Messages for loading a single claim initial reserve together with two lists of VersionSetup
' entries. The request names the reserve by a Long id and also carries CompanyId, StateId and
' LobId. Those three are set through the inherited SetFieldValue, while the reserve id is assigned
' directly. The response starts with an empty ClaimInitialReserve and two empty collections,
' CoverageCodeVersion and ClaimFinancialCategory, both typed as VersionSetup, which the KnownType
' attribute registers with the serializer. Each data member is dropped from the message when it
' holds its default.
Namespace ClaimsService.LoadInitialReserve

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Travels under the element name ClaimIntialReserveId given in the attribute, not the
        ''' property name, and that is the element clients must send; renaming it breaks existing
        ''' callers. An id of 0 is omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimIntialReserveId", EmitDefaultValue:=False)>
        Private m_ClaimInitialReserveId As Long

        ''' <summary>
        ''' Besides its wire name CompanyId, the field carries the DataField name company_id. It is
        ''' Protected, so derived request types can read it without the property.
        ''' </summary>
        <Common.Attributes.DataField("company_id")>
        <System.Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' Follows the same pattern as CompanyId: DataField name state_id, wire name StateId, and
        ''' omitted from the message when 0.
        ''' </summary>
        <Common.Attributes.DataField("state_id")>
        <System.Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        <Common.Attributes.DataField("lob_id")>
        <System.Runtime.Serialization.DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

        ''' <summary>
        ''' Uses a plain assignment, unlike the three Integer ids below, which go through
        ''' SetFieldValue.
        ''' </summary>
        Public Property ClaimInitialReserveId() As Long
            Get
                Return m_ClaimInitialReserveId
            End Get
            Set(value As Long)
                m_ClaimInitialReserveId = value
            End Set
        End Property
        ''' <summary>
        ''' Routes the value through the inherited SetFieldValue, passing the name CompanyId as a
        ''' string, instead of assigning the field directly.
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
    <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Administration.VersionSetup))>
    Public Class ResponseData
        Inherits Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' A new response already holds an empty ClaimInitialReserve, so code filling it can set
        ''' members without creating one first. After deserialization it holds whatever the message
        ''' carried, or Nothing if the element was absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimInitialReserve", EmitDefaultValue:=False)>
        Private m_ClaimInitialReserve As Common.Objects.Claims.ClaimInitialReserve = New Common.Objects.Claims.ClaimInitialReserve

        ''' <summary>
        ''' This collection and ClaimFinancialCategory both hold VersionSetup items, so the single
        ''' KnownType attribute on the class covers both.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CoverageCodeVersion", EmitDefaultValue:=False)>
        Private m_CoverageCodeVersion As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup) = New Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup)

        <System.Runtime.Serialization.DataMember(Name:="ClaimFinancialCategory", EmitDefaultValue:=False)>
        Private m_ClaimFinancialCategory As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup) = New Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup)

        Public Property ClaimInitialReserve() As Common.Objects.Claims.ClaimInitialReserve
            Get
                Return (m_ClaimInitialReserve)
            End Get
            Set(value As Common.Objects.Claims.ClaimInitialReserve)
                m_ClaimInitialReserve = value
            End Set
        End Property

        Public Property CoverageCodeVersion() As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup)
            Get
                Return (m_CoverageCodeVersion)
            End Get
            Set(value As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup))
                m_CoverageCodeVersion = value
            End Set
        End Property

        Public Property ClaimFinancialCategory() As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup)
            Get
                Return (m_ClaimFinancialCategory)
            End Get
            Set(value As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup))
                m_ClaimFinancialCategory = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadInitialReserve.Request")>
    Public Class Request
        Inherits Common.Services.Messages.RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadInitialReserve.Response")>
    Public Class Response
        Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

    End Class
End Namespace
