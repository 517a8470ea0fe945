' Defines the Void messages. The request names a check item by integer id and gives a
' CheckVoidType, and the response returns a Success flag and an UpdateCheckStatus value. Every
' member uses EmitDefaultValue False, so 0, False and an enum value of 0 are left out of the
' payload and arrive as those same defaults.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports Diamond.Common.Enums.Checks
Imports System.Runtime.Serialization

Namespace CheckService.Void

#Region " Request Data "
    ''' <summary>
    ''' CheckItemId 0 and a VoidType whose value is 0 are both omitted, and the receiver reads them
    ''' as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckItemId", EmitDefaultValue:=False)> Private m_CheckItemId As Integer
        <System.Runtime.Serialization.DataMemberAttribute(Name:="VoidType", EmitDefaultValue:=False)> Private m_VoidType As CheckVoidType

#Region " Public Properties "
        ' Public Properties
        Public Property CheckItemId() As Integer
            Get
                Return m_CheckItemId
            End Get
            Set(ByVal Value As Integer)
                m_CheckItemId = Value
            End Set
        End Property

        Public Property VoidType() As CheckVoidType
            Get
                Return m_VoidType
            End Get
            Set(ByVal Value As CheckVoidType)
                m_VoidType = Value
            End Set
        End Property
#End Region

    End Class
#End Region

#Region " Response Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' The enum type is written in full because inside the CheckService namespace the bare name
        ''' UpdateCheckStatus could resolve to the sibling CheckService.UpdateCheckStatus namespace.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UpdateCheckStatus", EmitDefaultValue:=False)> Private m_UpdateCheckStatus As Diamond.Common.Enums.Checks.UpdateCheckStatus
#Region " Public Properties "
        ' Public Properties
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        ''' <summary>
        ''' The property shares its name with its type, so the type again needs the full name here.
        ''' </summary>
        Public Property UpdateCheckStatus() As Diamond.Common.Enums.Checks.UpdateCheckStatus
            Get
                Return m_UpdateCheckStatus
            End Get
            Set(ByVal Value As Diamond.Common.Enums.Checks.UpdateCheckStatus)
                m_UpdateCheckStatus = Value
            End Set
        End Property
#End Region
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="Void.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="Void.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
