' Message contracts for the LoadAnalysis operation. The request names an analysis by AnalysisId.
' The response can carry both a collection of Analysis objects and a single Analysis, next to a
' Success flag. Each member uses EmitDefaultValue False, so an AnalysisId of 0 is not sent and any
' member left as Nothing is missing from the response.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ConfigurableBook
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.LoadAnalysis
#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        <DataMember(Name:="AnalysisId", EmitDefaultValue:=False)>
        Private m_AnalysisId As Integer
        Public Property AnalysisId As Integer
            Get
                Return m_AnalysisId
            End Get
            Set(value As Integer)
                m_AnalysisId = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="LoadAnalysis.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region " Response "

    ''' <summary>
    ''' KnownType registers Analysis with the serializer so it can be read both as the single
    ''' Analysis member and as items of AnalysisList.
    ''' </summary>
    <DataContract(), KnownType(GetType(Analysis))>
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
        ''' A Nothing list is left out and arrives as Nothing. An empty collection is still written
        ''' and arrives empty.
        ''' </summary>
        <DataMember(Name:="AnalysisList", EmitDefaultValue:=False)>
        Private m_AnalysisList As InsCollection(Of Analysis)
        Public Property AnalysisList As InsCollection(Of Analysis)
            Get
                Return m_AnalysisList
            End Get
            Set(value As InsCollection(Of Analysis))
                m_AnalysisList = value
            End Set
        End Property

        ''' <summary>
        ''' Written independently of AnalysisList; the receiver gets Nothing for whichever of the
        ''' two was not set.
        ''' </summary>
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

#End Region

#Region " Serialization "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadAnalysis.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
