' Defines the request for loading system version changes, keyed by customer, target product type
' version and revision number, and the response data that returns the changed WebControl items.
' The response list lives in a private serialized field behind a getter that creates it when
' needed.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web

Namespace DiamondComposerService.LoadSystemVersionChanges

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All three keys are left out when zero, so a receiver cannot tell a zero value from a
        ''' member that was never set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property [CustomerId] As Short
        <DataMember(EmitDefaultValue:=False)>
        Public Property [TargetProductTypeVersionId] As Integer
        <DataMember(EmitDefaultValue:=False)>
        Public Property [RevisionNum] As Integer

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Serialization uses this field directly; a Nothing list is omitted and a received message
        ''' without it leaves the field Nothing.
        ''' </summary>
        <DataMember(Name:="WebControlChanges", EmitDefaultValue:=False)>
        Private m_WebControlChanges As InsCollection(Of WebControl)

        Public Property [WebControlChanges] As InsCollection(Of WebControl)
            Get
                ' Returns an empty collection in place of Nothing, so callers can iterate without
                ' a check.
                If m_WebControlChanges Is Nothing Then m_WebControlChanges = New InsCollection(Of WebControl)
                Return m_WebControlChanges
            End Get
            Set(value As InsCollection(Of WebControl))
                m_WebControlChanges = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadSystemVersionChanges.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

End Namespace
