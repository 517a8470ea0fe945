' Message types for loading one system version: the request identifies it by customer, system id,
' version number and revision, and the response returns it as a SystemVersionBase. The four
' request values sit in private DataMember fields with fixed names, exposed through plain
' properties. Request and Response wrap the payloads as WCF messages under fixed wrapper names.
Namespace DiamondComposerService.SystemLoadSystemVersion
    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' All four identifiers skip the value 0 when written; a request with SystemVersionNum 0
        ''' and RevisionNum 0 carries only CustomerId and SystemId, and the receiver sees the
        ''' missing two as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="CustomerId")> _
        Private m_CustomerId As Int16

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="SystemId")> _
        Private m_SystemId As Int32

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="SystemVersionNum")> _
        Private m_SystemVersionNum As Int32

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="RevisionNum")> _
        Private m_RevisionNum As Int32


        Public Property CustomerId() As Short
            Get
                Return m_CustomerId
            End Get
            Set(value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property SystemId() As Integer
            Get
                Return m_SystemId
            End Get
            Set(value As Integer)
                m_SystemId = value
            End Set
        End Property

        Public Property SystemVersionNum() As Integer
            Get
                Return m_SystemVersionNum
            End Get
            Set(value As Integer)
                m_SystemVersionNum = value
            End Set
        End Property

        Public Property RevisionNum() As Integer
            Get
                Return m_RevisionNum
            End Get
            Set(value As Integer)
                m_RevisionNum = value
            End Set
        End Property


        ''' <summary>
        ''' Run by the serializer before writing, after writing and after reading this request.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class


    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' The property itself is the data member; a Nothing version is omitted, so callers must
        ''' check for Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="SystemVersion")> _
        Public Property SystemVersion As Composer.Objects.SystemVersionBase

    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemLoadSystemVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemLoadSystemVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
