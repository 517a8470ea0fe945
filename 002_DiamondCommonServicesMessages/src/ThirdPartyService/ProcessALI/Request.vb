' Defines the request for the ALI processing operation: a policy image, an ExploreVersion string
' and two flags, which Request binds to RequestBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.ProcessALI

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Unlike the image properties on the report order requests, this one has no lazy creation,
        ''' so it returns Nothing until set, and a Nothing image is left out of the message.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Objects.Policy.Image

        ''' <summary>
        ''' No initializer, so this string is Nothing by default and is then omitted from the
        ''' output.
        ''' </summary>
        <DataMember(Name:="ExploreVersion", EmitDefaultValue:=False)>
        Private m_ExploreVersion As String

        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean

        ''' <summary>
        ''' Omitted when False; the receiver sees False for both an explicit False and a missing
        ''' member.
        ''' </summary>
        <DataMember(Name:="OrderAll", EmitDefaultValue:=False)>
        Private m_OrderAll As Boolean

        Public Property Image As Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_Image = value
            End Set
        End Property

        Public Property ExploreVersion As String
            Get
                Return m_ExploreVersion
            End Get
            Set(ByVal value As String)
                m_ExploreVersion = value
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

        Public Property OrderAll As Boolean
            Get
                Return m_OrderAll
            End Get
            Set(ByVal Value As Boolean)
                m_OrderAll = Value
            End Set
        End Property

    End Class


    <MessageContract(WrapperName:="ProcessALI.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
