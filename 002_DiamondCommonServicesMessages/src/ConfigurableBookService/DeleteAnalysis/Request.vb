' Defines the request and response for deleting a configurable-book Analysis. The request carries
' one Analysis object, the response carries a Success flag, and both are wrapped through the
' generic request and response bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ConfigurableBookService.DeleteAnalysis
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
#Region "Public Properties"
        Public Sub New()
        End Sub
#Region "Public Properties"
        ''' <summary>
        ''' This field has no lazy default, so Analysis returns Nothing until it is set, and an
        ''' unset Analysis is left out of the message.
        ''' </summary>
        <DataMember(Name:="Analysis", EmitDefaultValue:=False)>
        Private m_Analysis As Objects.ConfigurableBook.Analysis
        Public Property Analysis As Objects.ConfigurableBook.Analysis
            Get
                Return m_Analysis
            End Get
            Set(ByVal value As Objects.ConfigurableBook.Analysis)
                m_Analysis = value
            End Set
        End Property
#End Region
#End Region
#Region "Serialization"
#End Region
    End Class
    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region "Public Properties"
        ''' <summary>
        ''' Success is omitted when False, and the receiver then reads False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
#End Region
    End Class

    <MessageContract(WrapperName:="DeleteAnalysis.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteAnalysis.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
