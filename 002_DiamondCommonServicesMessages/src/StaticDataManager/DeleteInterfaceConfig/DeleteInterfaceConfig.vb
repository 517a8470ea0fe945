' Defines the request and response for deleting an interface configuration identified by an
' integer. The response adds no data members of its own to the shared response base, and each
' message contract is named after the DeleteInterfaceConfig operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization


Namespace StaticDataManager.DeleteInterfaceConfig


    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An identifier of 0 is not written and reads back as 0 on the receiver, so a request that
        ''' never set it looks the same as one that sent 0.
        ''' </summary>
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)> Private m_InterfaceConfigId As Integer


        Public Property InterfaceConfigId As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(value As Integer)
                m_InterfaceConfigId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteInterfaceConfig.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="DeleteInterfaceConfig.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
