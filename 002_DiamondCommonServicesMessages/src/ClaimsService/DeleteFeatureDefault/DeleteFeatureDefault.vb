' Request and response messages for deleting one feature default by its id. The response adds no
' fields beyond its base type.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.DeleteFeatureDefault

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' An id of 0 is the Integer default and is not written, so the receiver sees 0 whether 0
        ''' was sent or the id was never set.
        ''' </summary>
        <DataMember(Name:="FeatureDefaultID", EmitDefaultValue:=False)>
        Private m_FeatureDefaultID As Integer

        Public Property FeatureDefaultID() As Integer
            Get
                Return m_FeatureDefaultID
            End Get
            Set(ByVal Value As Integer)
                m_FeatureDefaultID = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

    End Class

    ''' <summary>
    ''' The wrapper name on the wire is DeleteDefault rather than the namespace name, and callers
    ''' built against it depend on that exact string.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteDefault.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteDefault.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
