' Defines the ModelISOSave call: the request payload carries a single ModelISOLookup to save, and
' the response payload reports success as a Boolean. Each payload is wrapped by a Request or
' Response message contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects


Namespace VinService.ModelISOSave
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' There is no lazy creation or callback here: if the caller never assigns ModelISOSave,
        ''' the element is omitted and the receiver reads Nothing.
        ''' </summary>
        <DataMember(Name:="ModelISOSave", EmitDefaultValue:=False)>
        Private m_ModelISOSave As Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup

        Public Property ModelISOSave() As Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup
            Get
                Return m_ModelISOSave
            End Get
            Set(ByVal value As Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup)
                m_ModelISOSave = value
            End Set
        End Property

    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' False is the default, so a False result is left off the wire and still reads back as
        ''' False; only True is actually written.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ModelISOSave.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="ModelISOSave.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
