' Defines the messages that apply an action to one restricted entity list entry. The request
' carries an action type and the entry, and the response returns a Boolean result. Request and
' Response bind the data classes to the generic base message types under their WCF wrapper names.
Namespace PolicyService.FraudPreventionUpdateRestrictedEntityListEntry

#Region "Request"

    <Global.System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An action type equal to the enum's zero value is not written, and the receiver reads
        ''' zero again because the field keeps its default.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ActionTypeId", EmitDefaultValue:=False)>
        Private m_ActionTypeId As Common.Enums.FraudPrevention.ActionType
        Public Property ActionTypeId() As Common.Enums.FraudPrevention.ActionType
            Get
                Return Me.m_ActionTypeId
            End Get
            Set
                Me.m_ActionTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing entry is omitted and arrives as Nothing, so the receiver gets an action type
        ''' with no entry.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Item", EmitDefaultValue:=False)>
        Private m_Item As Diamond.Common.Objects.FraudPrevention.RestrictedEntity
        Public Property Item() As Diamond.Common.Objects.FraudPrevention.RestrictedEntity
            Get
                Return Me.m_Item
            End Get
            Set
                Me.m_Item = value
            End Set
        End Property

    End Class

#End Region

#Region "Response"

    <Global.System.Runtime.Serialization.DataContractAttribute(), Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(Diamond.Common.Objects.FraudPrevention.Configuration.SearchResult))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is not written, so a missing element and a False outcome both read as
        ''' False.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As Boolean
        Public Property Result() As Boolean
            Get
                Return Me.m_Result
            End Get
            Set
                Me.m_Result = value
            End Set
        End Property

    End Class

#End Region

#Region "Request"

    <Global.System.ServiceModel.MessageContractAttribute(WrapperName:="FraudPreventionUpdateRestrictedEntityListEntry.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region "Response"

    <Global.System.ServiceModel.MessageContractAttribute(WrapperName:="FraudPreventionUpdateRestrictedEntityListEntry.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
