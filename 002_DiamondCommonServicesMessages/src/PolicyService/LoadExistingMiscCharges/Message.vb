' Defines the request and response messages for loading the miscellaneous charges already on one
' policy image. RequestData names the policy and the image number. ResponseData returns the
' charges as an InsCollection of MiscCharge. Request and Response wrap them through the generic
' base classes. Only the private fields carry DataMember, so they alone decide what goes on the
' wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.LoadExistingMiscCharges

#Region " Message Data "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadExistingMiscCharges request data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields  "

        ''' <summary>
        ''' EmitDefaultValue False drops an id of 0 from the message. The receiver still reads 0, so
        ''' an id of 0 and a missing id look the same.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' Omitted when 0, by the same rule as PolicyId.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

#End Region

#Region " Properties "

        Public Property PolicyId As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyImageNum = Value
            End Set
        End Property

#End Region

        '' this is needed for proper serialization of the Policy object
#Region " Data Serialization "

        ''' <summary>
        ''' Empty hook called before the fields are written. It changes nothing, so the two integers
        ''' go out as they stand.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Empty hook called after reading. No defaults are filled in, so a missing value stays 0.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadExistingMiscCharges response data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        ''' <summary>
        ''' If no collection was set, the field stays Nothing and is left out of the message. The
        ''' receiver's MiscCharges then returns Nothing rather than an empty collection, so callers
        ''' need to check for Nothing.
        ''' </summary>
        <DataMember(Name:="MiscCharges", EmitDefaultValue:=False)>
        Private m_MiscCharges As InsCollection(Of MiscCharge)

#End Region

#Region " Properties "

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' MiscCharges for Policy
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property MiscCharges As InsCollection(Of MiscCharge)
            Get
                ' Returns the field as stored, with no lazy creation, so this may be Nothing.
                Return Me.m_MiscCharges
            End Get
            Set(ByVal Value As InsCollection(Of MiscCharge))
                Me.m_MiscCharges = Value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region " Request / Response "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadExistingMiscCharges request
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="LoadExistingMiscCharges.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadExistingMiscCharges response
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="LoadExistingMiscCharges.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
