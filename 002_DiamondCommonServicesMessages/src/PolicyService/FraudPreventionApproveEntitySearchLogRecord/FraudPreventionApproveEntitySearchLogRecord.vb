Namespace PolicyService.FraudPreventionApproveEntitySearchLogRecord

#Region "Request"

    ''' <summary>
    ''' Request body holding two integer ids. The DataMember attributes sit on the private backing
    ''' fields, so the serializer reads and writes those fields rather than the properties. The wire
    ''' names stay LogId and PolicyId even if a field is renamed, because Name is given explicitly.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' LogId and PolicyId are left out when 0 and arrive as 0, so an unset id cannot be told
        ''' from 0.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="LogId", EmitDefaultValue:=False)>
        Private m_LogId As Int32
        Public Property LogId() As Int32
            Get
                Return Me.m_LogId
            End Get
            Set
                Me.m_LogId = value
            End Set
        End Property

        <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32
        Public Property PolicyId() As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set
                Me.m_PolicyId = value
            End Set
        End Property

    End Class

#End Region

#Region "Response"

    ''' <summary>
    ''' KnownType registers SearchResult with the serializer for this contract. This lets an
    ''' instance of that type be resolved from its declared xsi:type when one appears in the
    ''' message.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataContractAttribute(), Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(Diamond.Common.Objects.FraudPrevention.Configuration.SearchResult))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is never emitted, so a false result and a missing element both read as False.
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

    ''' <summary>
    ''' WrapperName fixes the element that wraps the SOAP body. Client and service must use the same
    ''' string, so changing it stops messages from existing callers matching this contract.
    ''' </summary>
    <Global.System.ServiceModel.MessageContractAttribute(WrapperName:="FraudPreventionApproveEntitySearchLogRecord.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region "Response"

    ''' <summary>
    ''' This is the reply counterpart, typed by ResponseData. Its wrapper name must stay in step
    ''' with what callers of the operation expect, just as the request's does.
    ''' </summary>
    <Global.System.ServiceModel.MessageContractAttribute(WrapperName:="FraudPreventionApproveEntitySearchLogRecord.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
