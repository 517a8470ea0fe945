' Message types for loading one customer site: the request names the customer, system, system
' version, revision and site, and the response returns a CustomerSite. Every request field is a
' private DataMember that the serializer reads directly, with a fixed Name so renaming a property
' does not change the wire format. Request and Response wrap the two payloads as WCF messages.
Namespace DiamondComposerService.SystemLoadCustomerSite
    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Each of these five numeric fields has EmitDefaultValue off, so any value of 0 is left
        ''' out of the message; for example SystemId 0 with RevisionNum 3 sends only RevisionNum,
        ''' and the receiver still reads SystemId as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="CustomerId")> _
        Private m_CustomerId As Int16

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="SystemId")> _
        Private m_SystemId As Int32

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="SystemVersionNum")> _
        Private m_SystemVersionNum As Int32

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="RevisionNum")> _
        Private m_RevisionNum As Int32

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="SiteId")> _
        Private m_SiteId As Int32

        ''' <summary>
        ''' Exposes the Int16 field as Short, which is the same type, so no conversion or range
        ''' change happens here.
        ''' </summary>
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

        Public Property SiteId As Integer
            Get
                Return m_SiteId
            End Get
            Set(value As Integer)
                m_SiteId = value
            End Set
        End Property

        ''' <summary>
        ''' DataContractSerializer calls this just before it writes the fields, so any adjustment
        ''' meant to reach the wire has to be made here.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' Called by the serializer once the fields have been written.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' Called after the fields are read from an incoming message, before the object is handed
        ''' to the caller.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing site is omitted, so a caller must test CustomerSite for Nothing rather than
        ''' assume a value.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="CustomerSite", EmitDefaultValue:=False)>
        Private m_CustomerSite As Composer.Objects.CustomerSite

        Public Property CustomerSite As Composer.Objects.CustomerSite
            Get
                Return m_CustomerSite
            End Get
            Set(value As Composer.Objects.CustomerSite)
                m_CustomerSite = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemLoadCustomerSite.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemLoadCustomerSite.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
