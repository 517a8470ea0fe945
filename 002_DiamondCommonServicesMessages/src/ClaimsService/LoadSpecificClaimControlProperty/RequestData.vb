' Defines the request data for loading a specific claim control property. A caller names it by
' claim control id, claim control property number and location number. Each integer equal to 0 is
' left off the message and reads back as 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadSpecificClaimControlProperty
    <DataContract()> _
  Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)> _
        Private m_ClaimControlPropertyNum As Integer

        ''' <summary>
        ''' LocationNum is the third key sent with ClaimControlId and ClaimControlPropertyNum. Like
        ''' them, it is omitted when 0.
        ''' </summary>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Private m_LocationNum As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimControlPropertyNum() As Integer
            Get
                Return m_ClaimControlPropertyNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlPropertyNum = Value
            End Set
        End Property

        Public Property LocationNum() As Integer
            Get
                Return Me.m_LocationNum
            End Get
            Set(ByVal Value As Integer)
                Me.m_LocationNum = Value
            End Set
        End Property

#End Region

    End Class


End Namespace
