' Message types for listing the system versions of a customer site: the request carries a customer
' id and a site id, and the response returns a collection of SystemVersionBase objects plus a
' success flag. Request and Response wrap the payloads as WCF messages.
Imports Diamond.Common.Objects

Namespace DiamondComposerService.SystemLoadSystemVersionBySite

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Both ids are left out of the message when 0 and read back as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="CustomerId")>
        Private m_CustomerId As Int16

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="SiteId")>
        Private m_SiteId As Integer

        Public Property CustomerId() As Short
            Get
                Return m_CustomerId
            End Get
            Set(value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property SiteId() As Integer
            Get
                Return m_SiteId
            End Get
            Set(value As Integer)
                m_SiteId = value
            End Set
        End Property

    End Class


    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Unlike the bare DataMember collections in the theme messages, this one sets
        ''' EmitDefaultValue off, so a Nothing collection is omitted and the receiver gets Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="SystemVersions")> _
        Private m_SystemVersions As Objects.InsCollection(Of Diamond.Common.Composer.Objects.SystemVersionBase)

        ''' <summary>
        ''' False is the default value, so a failed result sends no Success element and the receiver
        ''' reads False; only True is written.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        Public Property SystemVersions() As Objects.InsCollection(Of Diamond.Common.Composer.Objects.SystemVersionBase)
            Get
                Return m_SystemVersions
            End Get
            Set(value As Objects.InsCollection(Of Diamond.Common.Composer.Objects.SystemVersionBase))
                m_SystemVersions = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemLoadSystemVersionBySite.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemLoadSystemVersionBySite.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
