' Declares the request and reply contracts for the ClearDataFromAllManagers operation. Both bodies
' are empty subclasses of the base data types, so the operation is driven entirely by which
' message is sent, not by any payload of its own.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace StaticDataManager.ClearDataFromAllManagers


    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' The wrapper name is part of the message contract; changing it changes what the other side
    ''' must expect.
    ''' </summary>
    <MessageContract(WrapperName:="ClearDataFromAllManagers.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ClearDataFromAllManagers.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
