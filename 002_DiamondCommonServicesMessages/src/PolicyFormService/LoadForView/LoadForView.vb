' Carries a request to load a policy's forms for display, keyed by policy id and image number and
' narrowed by renewal version, transaction type, effective date and a claims flag. The reply holds
' a success flag and a list of PolicyFormView items. The request and reply data classes sit inside
' message contracts whose wrapper names tie them to the LoadForView operation. Every data member
' omits its default value on the wire, so the receiver cannot tell an unset field from one set to
' 0, False, Nothing or the default date.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.PolicyForms

Namespace PolicyFormService.LoadForView

#Region " Request "

#Region " Data Class "


    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The ID of the policy to load
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
        Private m_PolicyId As Integer
        ''' <summary>
        ''' Together with PolicyId, this picks the image of the policy; because it is an Integer, an
        ''' image number of 0 is not sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
        Private m_PolicyImageNum As Integer
        ''' <summary>
        ''' Renewal version used to find forms for canceled renewals. Default value is 0 (to handle all other cases).
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RenewalVersion")>
        Private m_RenewalVersion As Integer
        ''' <summary>
        ''' The Transaction Type ID represents transaction type for APP, NBS, PPC, CMB, CMN, RWR, RWS, or RWB.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="TransTypeId")>
        Private m_TransTypeId As TransType
        ''' <summary>
        ''' A Date left at its default (midnight, 1 January of year 1) is not written, and the
        ''' receiver rebuilds the same default, so an unset date round-trips unchanged.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EffectiveDate")>
        Private m_EffectiveDate As Date

        ''' <summary>
        ''' False is not written, so a request without this element loads with claims off.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LoadClaims")>
        Private m_LoadClaims As Boolean

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' An enum value whose underlying number is 0 is dropped from the message just like an
        ''' unset field.
        ''' </summary>
        Public Property TransTypeId As TransType
            Get
                Return m_TransTypeId
            End Get
            Set(value As TransType)
                m_TransTypeId = value
            End Set
        End Property

        Public Property RenewalVersion As Integer
            Get
                Return m_RenewalVersion
            End Get
            Set(value As Integer)
                m_RenewalVersion = value
            End Set
        End Property

        Public Property EffectiveDate As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(value As Date)
                m_EffectiveDate = value
            End Set
        End Property

        Public Property LoadClaims As Boolean
            Get
                Return m_LoadClaims
            End Get
            Set(value As Boolean)
                m_LoadClaims = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType lets the serializer accept PolicyFormView items inside the PolicyForms collection.
    ''' </summary>
    <DataContract(), KnownType(GetType(PolicyFormView))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(EmitDefaultValue:=False, Name:="Successful")>
        Private m_Successful As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="PolicyForms")>
        Private m_PolicyForms As InsCollection(Of PolicyFormView)

        Public Property Successful As Boolean
            Get
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
            End Set
        End Property


        ''' <summary>
        ''' The list is built empty on first read, since deserialization skips constructors. A reply
        ''' whose list was never read carries no PolicyForms element, while one that was read but
        ''' left empty sends an empty element.
        ''' </summary>
        Public ReadOnly Property PolicyForms As InsCollection(Of PolicyFormView)
            Get
                If m_PolicyForms Is Nothing Then m_PolicyForms = New InsCollection(Of PolicyFormView)
                Return m_PolicyForms
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' nothing yet
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' nothing yet
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' nothing yet
        End Sub

    End Class

#End Region

#Region " Message Class "

    <MessageContract(WrapperName:="LoadForView.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadForView.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

#End Region


End Namespace
