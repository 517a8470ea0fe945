Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace EOPProcessService.UpdateEOPLog
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Instance Fields "
        ''' <summary>
        ''' EmitDefaultValue False drops a False result from the message, so a reply lacking the
        ''' element and an explicit failure read the same on receipt.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Stores and returns the field directly, so it stays False unless the service assigns
        ''' True.
        ''' </summary>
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

    ''' <summary>
    ''' Wrapper name UpdateEOP must stay paired with the request's wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="UpdateEOP.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
