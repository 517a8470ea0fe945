' Messages for processing one model script: the request names it by a Long ID, and the response
' returns ModelISOLookup entries.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports Diamond.Common.Objects.VehicleInfoLookup

Namespace VinService.ProcessModelScript

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An ID of 0 is the default and is left out of the message; the receiver reads 0 either
        ''' way.
        ''' </summary>
        <DataMember(Name:="ModelScriptID", EmitDefaultValue:=False)> Private m_ModelScriptID As Long

        Public Property ModelScriptID() As Long
            Get
                Return m_ModelScriptID
            End Get
            Set
                m_ModelScriptID = Value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(ModelISOLookup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The initializer gives new instances an empty collection, but deserialization skips
        ''' initializers, so a received response holds Nothing if the sender's collection was
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="ProcessModelScript", EmitDefaultValue:=False)> Private m_ProcessModelScript As InsCollection(Of ModelISOLookup) = New InsCollection(Of ModelISOLookup)


        Public Property ProcessModelScript() As InsCollection(Of ModelISOLookup)
            Get
                Return m_ProcessModelScript
            End Get
            Set
                m_ProcessModelScript = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ProcessModelScript.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ProcessModelScript.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
