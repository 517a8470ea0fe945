' Defines the WCF messages for the ProcessAACS operation. The request sends a whole policy image
' plus a rating flag, and the response returns a policy image with a validation result. Request
' and Response wrap the data classes in message contracts named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.ProcessAACS

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
    Private m_PolicyImage As Global.Diamond.Common.Objects.Policy.Image
    ''' <summary>
    ''' An IsRating of False is omitted from the message and reads back as False, so an explicit
    ''' False and an absent member look the same to the receiver.
    ''' </summary>
    <DataMember(Name:="IsRating", EmitDefaultValue:=False)>
    Private m_IsRating As Boolean

    Public Property PolicyImage As Global.Diamond.Common.Objects.Policy.Image
        Get
            Return m_PolicyImage
        End Get
        Set(value As Global.Diamond.Common.Objects.Policy.Image)
            m_PolicyImage = value
        End Set
    End Property
    Public Property IsRating As Boolean
        Get
            Return m_IsRating
        End Get
        Set(value As Boolean)
            m_IsRating = value
        End Set
    End Property

End Class

<DataContract()>
<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Image))>
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' The constructor gives a newly built response a non-null image. DataContractSerializer skips
    ''' constructors, though, so a deserialized response whose PolicyImage member was omitted holds
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        m_Image = New Global.Diamond.Common.Objects.Policy.Image()
    End Sub

    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
    Private m_Image As Global.Diamond.Common.Objects.Policy.Image
    <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
    Private m_DiamondValidation As DiamondValidation

    Public Property PolicyImage As Global.Diamond.Common.Objects.Policy.Image
        Get
            Return m_Image
        End Get
        Set(value As Global.Diamond.Common.Objects.Policy.Image)
            m_Image = value
        End Set
    End Property
    Public Property DiamondValidation As DiamondValidation
        Get
            Return m_DiamondValidation
        End Get
        Set(value As DiamondValidation)
            m_DiamondValidation = value
        End Set
    End Property
End Class

<MessageContract(WrapperName:="ProcessAACS.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="ProcessAACS.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
