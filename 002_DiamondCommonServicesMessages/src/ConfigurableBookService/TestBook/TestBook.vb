' Carries the TestBook operation. The request sends book XML, a Policy.Image and two rate-analysis
' flags. The response returns a Success flag, CompilerErrorXml, GeneratedSourceCode, a
' Policy.Image and a Decimal Result. Both data classes clear blank strings to Nothing before
' writing, so EmitDefaultValue drops them. They restore String.Empty after writing and after
' reading, so their string members are never Nothing once a message has been sent or received.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.TestBook
#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        <DataMember(Name:="BookXml", EmitDefaultValue:=False)>
        Private m_BookXml As String
        Public Property BookXml As String
            Get
                Return m_BookXml
            End Get
            Set(value As String)
                m_BookXml = value
            End Set
        End Property

        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Policy.Image
        Public Property Image As Policy.Image
            Get
                Return m_Image
            End Get
            Set(value As Policy.Image)
                m_Image = value
            End Set
        End Property

        ''' <summary>
        ''' PerformRateAnalysis and ClearRateAnalysisCache are dropped from the message when False,
        ''' so the service reads False for any flag the caller left unset.
        ''' </summary>
        <DataMember(Name:="PerformRateAnalysis", EmitDefaultValue:=False)>
        Private m_PerformRateAnalysis As Boolean
        Public Property PerformRateAnalysis As Boolean
            Get
                Return m_PerformRateAnalysis
            End Get
            Set(value As Boolean)
                m_PerformRateAnalysis = value
            End Set
        End Property

        <DataMember(Name:="ClearRateAnalysisCache", EmitDefaultValue:=False)>
        Private m_ClearRateAnalysisCache As Boolean
        Public Property ClearRateAnalysisCache As Boolean
            Get
                Return m_ClearRateAnalysisCache
            End Get
            Set(value As Boolean)
                m_ClearRateAnalysisCache = value
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Transforms this object before serialization
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A BookXml of only whitespace is not sent; the service then receives String.Empty,
            ' not the original text.
            If String.IsNullOrWhiteSpace(m_BookXml) Then m_BookXml = Nothing
        End Sub

        ''' <summary>
        ''' Transforms this object after serialization
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty on the caller's object after writing, so later reads of
            ' BookXml do not meet Nothing.
            If m_BookXml Is Nothing Then m_BookXml = String.Empty
        End Sub

        ''' <summary>
        ''' Transforms this object after deserialization
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Runs on the receiver after all members are read. A BookXml missing from the message
            ' is Nothing at this point and becomes String.Empty.
            If m_BookXml Is Nothing Then m_BookXml = String.Empty
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="TestBook.Request")>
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
        ''' CompilerErrorXml and GeneratedSourceCode are the two strings this class's hooks
        ''' normalise. Image is not touched by them and can still arrive as Nothing.
        ''' </summary>
        <DataMember(Name:="CompilerErrorXml", EmitDefaultValue:=False)>
        Private m_CompilerErrorXml As String
        Public Property CompilerErrorXml As String
            Get
                Return m_CompilerErrorXml
            End Get
            Set(value As String)
                m_CompilerErrorXml = value
            End Set
        End Property

        <DataMember(Name:="GeneratedSourceCode", EmitDefaultValue:=False)>
        Private m_GeneratedSourceCode As String
        Public Property GeneratedSourceCode As String
            Get
                Return m_GeneratedSourceCode
            End Get
            Set(value As String)
                m_GeneratedSourceCode = value
            End Set
        End Property

        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Policy.Image
        Public Property Image As Policy.Image
            Get
                Return m_Image
            End Get
            Set(value As Policy.Image)
                m_Image = value
            End Set
        End Property

        ''' <summary>
        ''' A Result of 0 equals the Decimal default and is not written. The client reads 0 whether
        ''' the result was zero or never set.
        ''' </summary>
        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As Decimal
        Public Property Result As Decimal
            Get
                Return m_Result
            End Get
            Set(value As Decimal)
                m_Result = value
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Transforms this object before serialization
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each string is checked separately. For example, an empty CompilerErrorXml with
            ' non-empty GeneratedSourceCode sends only the source code.
            If String.IsNullOrWhiteSpace(m_CompilerErrorXml) Then m_CompilerErrorXml = Nothing
            If String.IsNullOrWhiteSpace(m_GeneratedSourceCode) Then m_GeneratedSourceCode = Nothing
        End Sub

        ''' <summary>
        ''' Transforms this object after serialization
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CompilerErrorXml Is Nothing Then m_CompilerErrorXml = String.Empty
            If m_GeneratedSourceCode Is Nothing Then m_GeneratedSourceCode = String.Empty
        End Sub

        ''' <summary>
        ''' Transforms this object after deserialization
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' After reading, either string absent from the message becomes String.Empty, so a
            ' caller can test CompilerErrorXml.Length without first checking for Nothing.
            If m_CompilerErrorXml Is Nothing Then m_CompilerErrorXml = String.Empty
            If m_GeneratedSourceCode Is Nothing Then m_GeneratedSourceCode = String.Empty
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="TestBook.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
