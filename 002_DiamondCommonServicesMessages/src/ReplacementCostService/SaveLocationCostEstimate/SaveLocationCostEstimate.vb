' Messages that send one LocationCostEstimate to be saved and return a success flag together with
' an estimate object. Both sides start with Nothing and send the estimate only when it is set.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ReplacementCost

Namespace ReplacementCostService.SaveLocationCostEstimate

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

    ''' <summary>
    ''' Nothing is the starting value and, with EmitDefaultValue off, a Nothing estimate is not
    ''' written.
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

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    ''' <summary>
    ''' Assigning Nothing to a Boolean stores False, and False is skipped on the wire, so the reader
    ''' sees False whenever the save was not flagged as successful.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean = Nothing

    ''' <summary>
    ''' Separate from the request's estimate; the reader gets Nothing here whenever the sender left
    ''' it unset.
    ''' </summary>
    <DataMember(Name:="LocationCostEstimate", EmitDefaultValue:=False)>
    Private m_LocationCostEstimate As LocationCostEstimate

#End Region

#Region " Base Class Support "

#End Region

#Region " Property Routines "


    ''' <summary>
    ''' Whether the save was successful
    ''' </summary>
    Public Property Success() As Boolean
        Get
            Return m_Success
        End Get
        Set(ByVal Value As Boolean)
            m_Success = Value
        End Set
    End Property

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

<MessageContract(WrapperName:="SaveLocationCostEstimate.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Methods "

#End Region

End Class

<MessageContract(WrapperName:="SaveLocationCostEstimate.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Methods "

#End Region


End Class

End Namespace
