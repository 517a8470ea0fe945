' Defines messages for a query whose request adds no members to its base and whose response
' returns a single Long named Count, each wrapped as a named SOAP message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.GetMaxModelISOCount

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A count of 0 is left out of the XML, and a reader that finds no Count element keeps 0.
        ''' </summary>
        <DataMember(Name:="Count", EmitDefaultValue:=False)>
        Private m_Count As Long

        Public Property Count() As Long
            Get
                Return m_Count
            End Get
            Set(ByVal value As Long)
                m_Count = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="GetMaxModelISOCount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetMaxModelISOCount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
