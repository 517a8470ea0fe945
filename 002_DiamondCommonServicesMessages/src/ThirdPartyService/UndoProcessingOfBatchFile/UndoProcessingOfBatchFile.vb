' Defines the WCF request and response for undoing the processing of a batch file. The request
' names the received batch transmission by a single Int32 id, and the response reports one
' Successful flag. Request and Response bind these data classes through RequestBase and
' ResponseBase under the UndoProcessingOfBatchFile wrapper names.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.UndoProcessingOfBatchFile

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        '---------------------------------------------------------------------------
        <DataMember(Name:="BatchChoicePointReceivedTransmissionId", EmitDefaultValue:=False)> Private m_BatchChoicePointReceivedTransmissionId As Int32

        '-----------------------------------------------------------------------
        Public Property BatchChoicePointReceivedTransmissionId() As Int32
            Get
                ' An id of 0 is the default and is not written, so the receiver sees 0 both for an
                ' unset id and for an explicit 0.
                Return m_BatchChoicePointReceivedTransmissionId
            End Get
            Set(ByVal value As Int32)
                m_BatchChoicePointReceivedTransmissionId = value
            End Set
        End Property
    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        '---------------------------------------------------------------------------
        <DataMember(Name:="Successful", EmitDefaultValue:=False)> Private m_Successful As Boolean

        '-----------------------------------------------------------------------
        Public Property Successful() As Boolean
            Get
                ' A missing Successful member reads as False, so a response that reports failure
                ' and one that never set the flag look the same to the caller.
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
            End Set
        End Property
    End Class

    ''' -----------------------------------------------------------------------------
    ''' <exclude/>
    ''' <summary>
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="UndoProcessingOfBatchFile.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        '-----------------------------------------------------------------------
        Public Sub New()
            ' Only chains to RequestBase; the payload type comes from the RequestData type
            ' argument.
            MyBase.New()
        End Sub

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <exclude/>
    ''' <summary>
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="UndoProcessingOfBatchFile.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        '-----------------------------------------------------------------------
        Public Sub New()
            ' Only chains to ResponseBase; the payload type comes from the ResponseData type
            ' argument.
            MyBase.New()
        End Sub
        
    End Class

End Namespace
