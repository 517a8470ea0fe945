' Defines the UpdateCheckStatus messages. The request carries a collection of check objects and a
' CheckStatus to apply, and the response reports a Success flag. The check collection is created
' on first read, and the status is an enum that is omitted from the payload when its value is 0.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports Diamond.Common.Objects.Checks
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects

Namespace CheckService.UpdateCheckStatus

#Region " Request Data "
    ''' <summary>
    ''' The element type is written in full because the plain name Checks could also match the
    ''' imported Checks namespaces.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <KnownType(GetType(Diamond.Common.Objects.Checks.Checks))> _
    Public Class RequestData
        Inherits RequestDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ChecksArray", EmitDefaultValue:=False)> Private m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
        ''' <summary>
        ''' An enum value of 0 is not written, so the receiver reads 0 both for that value and for a
        ''' status that was never set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckStatus", EmitDefaultValue:=False)> Private m_CheckStatus As CheckStatus

#Region " Public Properties "
        ' Public Properties
        Public Property ChecksArray() As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
            Get
                ' The first read stores an empty collection, so an omitted array reads with Count
                ' 0, and a collection read once is sent as empty rather than left out.
                If m_ChecksArray Is Nothing Then
                    m_ChecksArray = New InsCollection(Of Diamond.Common.Objects.Checks.Checks)
                End If
                Return m_ChecksArray
            End Get
            Set(ByVal Value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
                m_ChecksArray = Value
            End Set
        End Property

        Public Property CheckStatus() As CheckStatus
            Get
                Return m_CheckStatus
            End Get
            Set(ByVal Value As CheckStatus)
                m_CheckStatus = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' These callbacks have no body and leave both fields as set.
        ''' </summary>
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
#End Region

#Region " Response Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' False is omitted from the payload, so a missing Success reads as False.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="UpdateCheckStatus.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="UpdateCheckStatus.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
