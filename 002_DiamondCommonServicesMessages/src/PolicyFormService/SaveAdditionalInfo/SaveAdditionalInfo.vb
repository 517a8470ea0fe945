' Carries a save of additional info for one policy form, identified by policy id, image number and
' form number. The request also holds the items to store and a CallReceiveEvent flag, and the
' reply holds only a success flag. The request and reply each live in a message contract named for
' SaveAdditionalInfo. All members omit defaults on the wire, so zero ids and False flags arrive as
' unset.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.PolicyForms


Namespace PolicyFormService.SaveAdditionalInfo

#Region " Request "

#Region " Data Class "


    ''' <summary>
    ''' KnownType lets PolicyFormAdditionalInfo items be read back from the collection member.
    ''' </summary>
    <DataContract(), KnownType(GetType(PolicyFormAdditionalInfo))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
        Private m_PolicyId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
        Private m_PolicyImageNum As Integer
        <DataMember(EmitDefaultValue:=False, Name:="PolicyFormNum")>
        Private m_PolicyFormNum As Integer
        <DataMember(EmitDefaultValue:=False, Name:="PolicyFormAdditionalInfo")>
        Private m_PolicyFormAdditionalInfo As InsCollection(Of PolicyFormAdditionalInfo)
        <DataMember(EmitDefaultValue:=False, Name:="CallReceiveEvent")>
        Private m_CallReceiveEvent As Boolean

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
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' Selects the form within the policy image; a value of 0 is not sent.
        ''' </summary>
        Public Property PolicyFormNum As Integer
            Get
                Return m_PolicyFormNum
            End Get
            Set(value As Integer)
                m_PolicyFormNum = value
            End Set
        End Property

        ''' <summary>
        ''' The property is read-only, so callers fill it by adding to the returned collection. The
        ''' getter creates the collection on first read because deserialization does not run
        ''' constructors. If nothing reads it before sending, the field is Nothing and no items
        ''' element is written.
        ''' </summary>
        Public ReadOnly Property PolicyFormAdditionalInfo As InsCollection(Of PolicyFormAdditionalInfo)
            Get
                If m_PolicyFormAdditionalInfo Is Nothing Then m_PolicyFormAdditionalInfo = New InsCollection(Of PolicyFormAdditionalInfo)
                Return m_PolicyFormAdditionalInfo
            End Get
        End Property

        ''' <summary>
        ''' When left False, this member is not written and the receiver sees False.
        ''' </summary>
        Public Property CallReceiveEvent As Boolean
            Get
                Return m_CallReceiveEvent
            End Get
            Set(value As Boolean)
                m_CallReceiveEvent = value
            End Set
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

    <MessageContract(WrapperName:="SaveAdditionalInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

#End Region

#End Region

#Region " Response "


#Region " Data Class "


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A failed save (False) is not written, so a reply missing Successful means False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Successful")>
        Private m_Successful As Boolean
        Public Property Successful As Boolean
            Get
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
            End Set
        End Property

    End Class

#End Region

#Region " Message Class "

    <MessageContract(WrapperName:="SaveAdditionalInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

#End Region

End Namespace
