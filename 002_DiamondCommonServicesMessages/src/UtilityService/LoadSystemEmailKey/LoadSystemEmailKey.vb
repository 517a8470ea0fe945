Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace UtilityService.LoadSystemEmailKey
    ''' <summary>
    ''' Looks up an email key by the Guid string given. The field is Protected so derived request
    ''' types can reach it directly.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Guid", EmitDefaultValue:=False)> _
        Protected m_Guid As String

        Public Property Guid() As String
            Get
                Return m_Guid
            End Get
            Set(value As String)
                m_Guid = value
            End Set
        End Property
    End Class
    ''' <summary>Response data for LoadSystemEmailKey.</summary>

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Nothing when no key is set, in which case the element is omitted from the response.
        ''' </summary>
        <DataMember(Name:="EmailKey", EmitDefaultValue:=False)> _
        Protected m_EmailKey As String

        Public Property EmailKey() As String
            Get
                Return m_EmailKey
            End Get
            Set(value As String)
                m_EmailKey = value
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue off, False is never written, so a receiver cannot tell an explicit
        ''' False from a missing value; both read as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Message wrappers binding the generic bases to this operation's data; the wrapper names are
    ''' part of the wire contract.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadSystemEmailKey.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadSystemEmailKey.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
