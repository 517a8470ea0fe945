' Messages that ask for the cost estimate of one location and return a LocationCostEstimate
' object. The location is identified by policy id, policy image number and location number. All
' three keys are plain Integers, and the response object is Nothing when none is set.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ReplacementCost

Namespace ReplacementCostService.LoadLocationCostEstimate

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

    ''' <summary>
    ''' Zero values of these keys are not emitted; because the reader's fields default to 0 too, an
    ''' unset key arrives as 0.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer = 0

    ''' <summary>
    ''' Assigning Nothing to an Integer stores 0, so this starts at 0 just like PolicyId.
    ''' </summary>
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer = Nothing

    <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
    Private m_LocationNum As Integer = Nothing

#End Region

#Region " Base Class Support "

#End Region

#Region " Property Routines "

    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal Value As Integer)
            m_PolicyId = Value
        End Set
    End Property

    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal Value As Integer)
            m_PolicyImageNum = Value
        End Set
    End Property

    Public Property LocationNum() As Integer
        Get
            Return m_LocationNum
        End Get
        Set(ByVal Value As Integer)
            m_LocationNum = Value
        End Set
    End Property

#End Region


End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    ''' <summary>
    ''' Left out of the message when Nothing, so the caller receives Nothing if no estimate was set.
    ''' </summary>
    <DataMember(Name:="LocationCostEstimate", EmitDefaultValue:=False)>
    Private m_LocationCostEstimate As LocationCostEstimate = Nothing

#End Region

#Region " Base Class Support "

#End Region

#Region " Property Routines "

    Public Property LocationCostEstimate() As LocationCostEstimate
        Get
            Return m_LocationCostEstimate
        End Get
        Set(ByVal Value As LocationCostEstimate)
            m_LocationCostEstimate = Value
        End Set
    End Property

#End Region


End Class

<MessageContract(WrapperName:="LoadLocationCostEstimate.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Methods "

#End Region

End Class

<MessageContract(WrapperName:="LoadLocationCostEstimate.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Methods "

#End Region


End Class

End Namespace
