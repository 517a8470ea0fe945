' Defines the request for ordering a credit report and the message that carries it. RequestData
' carries a list of subject numbers and the policy image, plus several Boolean switches for the
' order. Request binds it to RequestBase under its own wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.OrderTUNACreditReport

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing list is left out of the message and arrives as Nothing, so receivers must
        ''' handle a missing list as well as an empty one.
        ''' </summary>
        <DataMember(Name:="SubjectNums", EmitDefaultValue:=False)>
        Private m_SubjectNums As ArrayList     'arraylist of int

        <DataMember(Name:="BatchOrder", EmitDefaultValue:=False)>
        Private m_BatchOrder As Boolean      'BatchOrder means, they might have inspection sent via Samba drive (flat file format)

        ''' <summary>
        ''' Defaults to True for objects built in code. Because EmitDefaultValue drops only False,
        ''' True is always written; a False value is omitted and still arrives as False, since the
        ''' initializer does not run during deserialization.
        ''' </summary>
        <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)>
        Private m_SaveRequest As Boolean = True

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image

        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean

        <DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)>
        Private m_RenewalPreProcess As Boolean = False

        ' If this is set to true, then the customer's TUNA username+password combo should be checked to ensure
        ' that the agent has the correct permission to "run a hit" (order) vs "a peek" (no order)
        <DataMember(Name:="ReturnAutomaticOrderAuthorizationErrors", EmitDefaultValue:=False)>
        Private m_ReturnAutomaticOrderAuthorizationErrors As Boolean

        Public Property SubjectNums As ArrayList
            Get
                Return m_SubjectNums
            End Get
            Set(ByVal Value As ArrayList)
                m_SubjectNums = Value
            End Set
        End Property

        Public Property BatchOrder As Boolean
            Get
                Return m_BatchOrder
            End Get
            Set(ByVal Value As Boolean)
                m_BatchOrder = Value
            End Set
        End Property

        Public Property SaveRequest As Boolean
            Get
                Return m_SaveRequest
            End Get
            Set(ByVal Value As Boolean)
                m_SaveRequest = Value
            End Set
        End Property

        Public Property PolicyImage As Objects.Policy.Image
            Get
                ' Reading this property creates an empty Image when none is set, and that non-null
                ' image is then serialized, so a mere read before sending puts an empty
                ' PolicyImage element on the wire.
                If m_PolicyImage Is Nothing Then m_PolicyImage = New Objects.Policy.Image()
                Return m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property


        Public Property RenewalPreProcess As Boolean
            Get
                Return m_RenewalPreProcess
            End Get
            Set(ByVal Value As Boolean)
                m_RenewalPreProcess = Value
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

    End Class


    ''' <summary>
    ''' The wrapper name sets the element that encloses the message body in the serialized request.
    ''' </summary>
    <MessageContract(WrapperName:="OrderTUNACreditReport.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
