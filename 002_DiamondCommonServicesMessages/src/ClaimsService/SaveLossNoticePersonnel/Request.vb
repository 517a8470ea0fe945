' Defines the SaveLossNoticePersonnel messages: RequestData carries a PersonnelData object plus
' the ClaimLossNoticeMasterId and ClaimLossNoticeImageNumber integers, ResponseData returns a
' Success flag, and Request wraps RequestData in a message contract.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Namespace ClaimsService.SaveLossNoticePersonnel
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(EmitDefaultValue:=False, Name:="Personnel")>
        Private m_Personnel As PersonnelData

        Public Property Personnel() As PersonnelData
            Get
                Return Me.m_Personnel
            End Get
            Set(value As PersonnelData)
                Me.m_Personnel = value
            End Set
        End Property

        ''' <summary>
        ''' Declaring these fields after the Personnel property has no effect on the wire, because
        ''' without an Order setting the data contract serializer writes members alphabetically by
        ''' Name. With EmitDefaultValue:=False, an id of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimLossNoticeMasterId")>
        Private m_ClaimLossNoticeMasterId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimLossNoticeImageNumber")>
        Private m_ClaimLossNoticeImageNumber As Integer
        Public Property ClaimLossNoticeMasterId As Integer
            Get
                Return Me.m_ClaimLossNoticeMasterId
            End Get
            Set(value As Integer)
                Me.m_ClaimLossNoticeMasterId = value
            End Set
        End Property

        Public Property ClaimLossNoticeImageNumber As Integer
            Get
                Return Me.m_ClaimLossNoticeImageNumber
            End Get
            Set(value As Integer)
                Me.m_ClaimLossNoticeImageNumber = value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' Success starts False and is written only when True. A reply without it reads as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean = False

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set

        End Property


    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveLossNoticePersonnel.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class
End Namespace
