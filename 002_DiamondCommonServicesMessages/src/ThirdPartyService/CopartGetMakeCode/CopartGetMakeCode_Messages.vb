' Carries a vehicle make name to the service and a make code back, each in a wrapped message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.CopartGetMakeCode

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The getter below turns Nothing into an empty string, so callers need no null check. An
        ''' unset Make is omitted when sent, unless the getter was read first: that stores an empty
        ''' string, which is not the default and is then written.
        ''' </summary>
        <DataMember(Name:="Make", EmitDefaultValue:=False)> _
        Private m_Make As String
        Public Property Make() As String
            Get
                If m_Make Is Nothing Then
                    m_Make = ""
                End If
                Return m_Make
            End Get
            Set(ByVal value As String)
                m_Make = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CopartMakeCode", EmitDefaultValue:=False)> _
        Private m_CopartMakeCode As String
        ''' <summary>
        ''' This follows the same pattern as Make: a response without a code reads as an empty
        ''' string on the receiving side once the property is accessed.
        ''' </summary>
        Public Property CopartMakeCode() As String
            Get
                If m_CopartMakeCode Is Nothing Then
                    m_CopartMakeCode = ""
                End If
                Return m_CopartMakeCode
            End Get
            Set(ByVal value As String)
                m_CopartMakeCode = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="CopartGetMakeCode.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CopartGetMakeCode.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
