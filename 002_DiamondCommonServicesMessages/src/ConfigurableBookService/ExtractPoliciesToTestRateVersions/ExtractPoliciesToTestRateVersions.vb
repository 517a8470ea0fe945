' Declares the message contracts for the ExtractPoliciesToTestRateVersions operation. The Request
' message wraps a RequestData type through RequestBase. ResponseData returns a Success flag, a
' collection of AnalysisResults and a DataTable of unique policy images, and Response wraps it.
' With EmitDefaultValue False, a False Success and any member left as Nothing are dropped from the
' message.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ConfigurableBook
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.ExtractPoliciesToTestRateVersions
#Region " Request "

    <MessageContract(WrapperName:="ExtractPoliciesToTestRateVersions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region " Response "

    ''' <summary>
    ''' KnownType registers AnalysisResults with the serializer so the items of the AnalysisResults
    ''' collection can be written and read.
    ''' </summary>
    <DataContract(), KnownType(GetType(AnalysisResults))>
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

        <DataMember(Name:="AnalysisResults", EmitDefaultValue:=False)>
        Private m_AnalysisResults As InsCollection(Of AnalysisResults)
        Public Property AnalysisResults As InsCollection(Of AnalysisResults)
            Get
                Return m_AnalysisResults
            End Get
            Set(value As InsCollection(Of AnalysisResults))
                m_AnalysisResults = value
            End Set
        End Property

        ''' <summary>
        ''' Sent as a .NET DataTable, which cannot be written to XML without a TableName, so a
        ''' populated table needs one set before the response is serialized. A table left as Nothing
        ''' is omitted and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="UniquePolicyImages", EmitDefaultValue:=False)>
        Private m_UniquePolicyImages As DataTable
        Public Property UniquePolicyImages As DataTable
            Get
                Return m_UniquePolicyImages
            End Get
            Set(value As DataTable)
                m_UniquePolicyImages = value
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Transforms this object before serialization
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Transforms this object after serialization
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Transforms this object after deserialization
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="ExtractPoliciesToTestRateVersions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
