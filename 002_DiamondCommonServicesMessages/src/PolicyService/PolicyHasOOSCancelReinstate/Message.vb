' Defines the messages for the PolicyHasOOSCancelReinstate call. RequestData sends a policy id and
' an integer ReturnOOSCancelReinstate, and ResponseData returns a policy image number. Request and
' Response wrap them through the generic base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.PolicyHasOOSCancelReinstate
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        ''' <summary>
        ''' An Integer despite its name. With EmitDefaultValue False, a value of 0 is not written
        ''' and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ReturnOOSCancelReinstate", EmitDefaultValue:=False)>
        Private m_ReturnOOSCancelReinstate As Integer
#End Region

#Region " Properties "
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyId = Value
            End Set
        End Property

        ''' <summary>
        ''' Plain pass-through to the field that the serializer writes.
        ''' </summary>
        Public Property ReturnOOSCancelReinstate() As Integer
            Get
                Return Me.m_ReturnOOSCancelReinstate
            End Get
            Set(ByVal Value As Integer)
                Me.m_ReturnOOSCancelReinstate = Value
            End Set
        End Property
#End Region
    End Class
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Fields "
        ''' <summary>
        ''' A PolicyImageNum of 0 is omitted, so the caller reads 0 both when the service sends 0
        ''' and when it sends nothing.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
#End Region

#Region " Properties "
        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyImageNum = Value
            End Set
        End Property
#End Region
    End Class

    <MessageContract(WrapperName:="PolicyHasOOSCancelReinstate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="PolicyHasOOSCancelReinstate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
