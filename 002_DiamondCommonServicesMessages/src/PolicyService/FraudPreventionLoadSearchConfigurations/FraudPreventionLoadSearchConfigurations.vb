' Defines the messages that load fraud-prevention search configurations. The request carries an
' active-only flag. The response returns the configurations as a CoreSearch list together with the
' available body types, and names CoreSearch, EntitySearch, VinSearch and BodyType as known types.
' Request and Response bind the data classes to the generic base message types. The import lets
' VersionData.BodyType be written without its full namespace.
Imports Diamond.Common.StaticDataManager.Objects

Namespace PolicyService.FraudPreventionLoadSearchConfigurations

#Region "Request"

    <Global.System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' False is omitted, so a caller that never sets ActiveOnly sends the same message as one
        ''' that sets it to False.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ActiveOnly", EmitDefaultValue:=False)>
        Private m_ActiveOnly As Boolean
        Public Property ActiveOnly() As Boolean
            Get
                Return Me.m_ActiveOnly
            End Get
            Set
                Me.m_ActiveOnly = value
            End Set
        End Property

    End Class

#End Region

#Region "Response"

    ''' <summary>
    ''' The known types matter when an object in these lists has a runtime type other than the
    ''' list's declared element type. Without a matching entry, serializing such an item fails.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataContractAttribute(), Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(Diamond.Common.Objects.FraudPrevention.Configuration.CoreSearch)), Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(Diamond.Common.Objects.FraudPrevention.Configuration.EntitySearch)), Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(Diamond.Common.Objects.FraudPrevention.Configuration.VinSearch)), Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.StaticDataManager.Objects.VersionData.BodyType))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The two lists are independent. A Nothing list is omitted and arrives as Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AvailableBodyTypes", EmitDefaultValue:=False)>
        Private m_AvailableBodyTypes As List(Of VersionData.BodyType)
        Public Property AvailableBodyTypes() As List(Of VersionData.BodyType)
            Get
                Return Me.m_AvailableBodyTypes
            End Get
            Set
                Me.m_AvailableBodyTypes = value
            End Set
        End Property

        <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Items", EmitDefaultValue:=False)>
        Private m_Items As List(Of Common.Objects.FraudPrevention.Configuration.CoreSearch)
        Public Property Items() As List(Of Common.Objects.FraudPrevention.Configuration.CoreSearch)
            Get
                Return Me.m_Items
            End Get
            Set
                Me.m_Items = value
            End Set
        End Property

    End Class

#End Region

#Region "Request"

    <Global.System.ServiceModel.MessageContractAttribute(WrapperName:="FraudPreventionLoadSearchConfigurations.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region "Response"

    <Global.System.ServiceModel.MessageContractAttribute(WrapperName:="FraudPreventionLoadSearchConfigurations.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
