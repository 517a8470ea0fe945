' Defines the ResetStatus reply: ResponseData adds one Success flag to ResponseDataBase, and
' Response sends it under the ResetStatus.Response message contract.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace EOPProcessService.ResetStatus
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Instance Fields "
        ''' <summary>
        ''' False is omitted from the message, and an absent flag reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
#End Region

#Region " Public Properties "
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="ResetStatus.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
