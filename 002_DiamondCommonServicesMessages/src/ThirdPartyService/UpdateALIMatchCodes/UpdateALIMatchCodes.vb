' Declares the WCF request and response for updating ALI match codes. The request carries a list
' of integer triples, ResponseData adds no members to ResponseDataBase, and Request and Response
' use the UpdateALIMatchCodes wrapper names.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Collections.Generic

Namespace ThirdPartyService.UpdateALIMatchCodes

    ''' <exclude />
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Each Tuple holds three unnamed Integers, so the order Item1 to Item3 is the only
        ''' contract between sender and receiver. The getter creates no list, so the property is
        ''' Nothing when nothing was sent.
        ''' </summary>
        <DataMember(Name:="UpdateInfos", EmitDefaultValue:=False)> Private m_UpdateInfos As List(Of Tuple(Of Integer, Integer, Integer))
        ''' <exclude />
        Public Property UpdateInfos() As List(Of Tuple(Of Integer, Integer, Integer))
            Get
                Return m_UpdateInfos
            End Get
            Set(ByVal value As List(Of Tuple(Of Integer, Integer, Integer)))
                m_UpdateInfos = value
            End Set
        End Property

    End Class

    ''' <exclude/>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


    End Class

    ''' <exclude/>
    <MessageContract(WrapperName:="UpdateALIMatchCodes.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <exclude/>
    <MessageContract(WrapperName:="UpdateALIMatchCodes.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
