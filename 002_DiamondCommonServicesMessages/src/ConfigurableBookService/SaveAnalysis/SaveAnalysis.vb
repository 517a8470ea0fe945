' Message contracts for the SaveAnalysis operation. The request carries an Analysis and a
' RemoveExistingData flag. The response returns a Success flag and the RateAnalysisID as an
' IdValue. Each data class is wrapped by a Request or Response message contract with its own
' wrapper element name, and every member omits its default value from the message.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ConfigurableBook
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.SaveAnalysis
#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        <DataMember(Name:="Analysis", EmitDefaultValue:=False)>
        Private m_Analysis As Analysis
        Public Property Analysis As Analysis
            Get
                Return m_Analysis
            End Get
            Set(value As Analysis)
                m_Analysis = value
            End Set
        End Property

        ''' <summary>
        ''' A False RemoveExistingData is omitted from the message and read back as False. The
        ''' service therefore sees True only when the caller set it.
        ''' </summary>
        <DataMember(Name:="RemoveExistingData", EmitDefaultValue:=False)>
        Private m_RemoveExistingData As Boolean
        Public Property RemoveExistingData As Boolean
            Get
                Return m_RemoveExistingData
            End Get
            Set(value As Boolean)
                m_RemoveExistingData = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="SaveAnalysis.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region " Response "

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Left out of the response when it holds its type's default value; otherwise it is
        ''' serialized as an IdValue member.
        ''' </summary>
        <DataMember(Name:="RateAnalysisID", EmitDefaultValue:=False)>
        Private m_RateAnalysisID As IdValue
        Public Property RateAnalysisID As IdValue
            Get
                Return m_RateAnalysisID
            End Get
            Set(value As IdValue)
                m_RateAnalysisID = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="SaveAnalysis.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
