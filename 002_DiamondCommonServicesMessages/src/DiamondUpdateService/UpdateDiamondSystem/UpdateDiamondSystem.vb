' Defines the request and response pair for a system update call. The request carries one
' SystemVersion, and the response carries a Success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Objects

Namespace DiamondUpdateService.UpdateDiamondSystem
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing Version is omitted from the request, so the receiver gets Nothing.
        ''' </summary>
        <DataMember(Name:="Version", EmitDefaultValue:=False)>
        Private m_Version As SystemVersion

        Public Property Version As SystemVersion
            Get
                Return m_Version
            End Get
            Set(value As SystemVersion)
                m_Version = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' EmitDefaultValue:=False drops a False Success, and the client reads it back as False,
        ''' the same value a missing flag gives.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="UpdateDiamondSystem.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="UpdateDiamondSystem.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
