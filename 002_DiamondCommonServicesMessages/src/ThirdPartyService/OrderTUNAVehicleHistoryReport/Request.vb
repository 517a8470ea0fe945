' Defines the request for ordering a vehicle history report and its message. RequestData carries a
' list of vehicle numbers, the policy image and three flags, and Request binds it to RequestBase
' under its own wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.OrderTUNAVehicleHistoryReport

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' When Nothing, the list is dropped from the message and the receiver sees Nothing rather
        ''' than an empty list.
        ''' </summary>
        <DataMember(Name:="VehicleNums", EmitDefaultValue:=False)>
        Private m_VehicleNums As ArrayList    '  ArrayList of integers

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Image

        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean

        ' If this is set to true, then the customer's TUNA username+password combo should be checked to ensure
        ' that the agent has the correct permission to "run a hit" (order) vs "a peek" (no order)
        <DataMember(Name:="ReturnAutomaticOrderAuthorizationErrors", EmitDefaultValue:=False)>
        Private m_ReturnAutomaticOrderAuthorizationErrors As Boolean

        ''' <summary>
        ''' False is omitted under EmitDefaultValue, so only a True value appears in the serialized
        ''' request.
        ''' </summary>
        <DataMember(Name:="IncludeCarFax", EmitDefaultValue:=False)>
        Private m_IncludeCarFax As Boolean

        Public Property VehicleNums As ArrayList
            Get
                Return m_VehicleNums
            End Get
            Set(ByVal Value As ArrayList)
                m_VehicleNums = Value
            End Set
        End Property

        Public Property PolicyImage As Image
            Get
                ' Any read fills in an empty Image, and because only a Nothing field is omitted,
                ' that empty image is then sent with the request.
                If m_PolicyImage Is Nothing Then m_PolicyImage = New Image()
                Return m_PolicyImage
            End Get
            Set(ByVal value As Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property ReturnAutomaticOrderAuthorizationErrors As Boolean
            Get
                Return m_ReturnAutomaticOrderAuthorizationErrors
            End Get
            Set(ByVal value As Boolean)
                m_ReturnAutomaticOrderAuthorizationErrors = value
            End Set
        End Property

        Public Property IncludeCarFax As Boolean
            Get
                Return m_IncludeCarFax
            End Get
            Set(ByVal value As Boolean)
                m_IncludeCarFax = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' The wrapper name distinguishes this message from the other operations' requests, which share
    ''' RequestBase.
    ''' </summary>
    <MessageContract(WrapperName:="OrderTUNAVehicleHistoryReport.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
