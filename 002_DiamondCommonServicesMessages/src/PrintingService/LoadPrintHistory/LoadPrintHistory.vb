' Carries a print-history lookup for one policy image. RequestData combines the policy and image
' ids with Boolean filters and a category string. ResponseData returns a success flag and
' PrintForm entries, and Request and Response wrap the data under named message contracts. It
' shares its ResponseData shape with the filter call, but its RequestData has no serialization
' callbacks, so every request value travels exactly as set.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports Diamond.Common.Objects

Namespace PrintingService.LoadPrintHistory

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written and is read as 0 when absent.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' As with every Boolean flag in this class, False is omitted and a missing element reads
        ''' as False, so each flag defaults to off.
        ''' </summary>
        <DataMember(Name:="LegacyPrint", EmitDefaultValue:=False)>
        Private m_LegacyPrint As Boolean

        <DataMember(Name:="FormCategoryView", EmitDefaultValue:=False)>
        Private m_FormCategoryView As Boolean

        ''' <summary>
        ''' True is the only value that reaches the wire for this filter.
        ''' </summary>
        <DataMember(Name:="EsignOnly", EmitDefaultValue:=False)>
        Private m_EsignOnly As Boolean

        ''' <summary>
        ''' With no callbacks here, Nothing is omitted but "" and whitespace are written as they
        ''' are. This differs from the blank handling of Description in the filter call.
        ''' </summary>
        <DataMember(Name:="ReturnSpecificFormCategories", EmitDefaultValue:=False)>
        Private m_ReturnSpecificFormCategories As String

        ''' <summary>
        ''' Like the other flags, it travels only when True.
        ''' </summary>
        <DataMember(Name:="ExcludePrintForPendingImages", EmitDefaultValue:=False)>
        Private m_ExcludePrintForPendingImages As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property LegacyPrint As Boolean
            Get
                Return m_LegacyPrint
            End Get
            Set
                m_LegacyPrint = Value
            End Set
        End Property

        Public Property FormCategoryView As Boolean
            Get
                Return m_FormCategoryView
            End Get
            Set
                m_FormCategoryView = Value
            End Set
        End Property

        Public Property EsignOnly As Boolean
            Get
                Return m_EsignOnly
            End Get
            Set
                m_EsignOnly = Value
            End Set
        End Property

        Public Property ReturnSpecificFormCategories As String
            Get
                Return m_ReturnSpecificFormCategories
            End Get
            Set(value As String)
                m_ReturnSpecificFormCategories = value
            End Set
        End Property

        Public Property ExcludePrintForPendingImages As Boolean
            Get
                Return m_ExcludePrintForPendingImages
            End Get
            Set
                m_ExcludePrintForPendingImages = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' PrintForm is registered as a known type for the history entries.
    ''' </summary>
    <DataContract, KnownType(GetType(Objects.Printing.PrintForm))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A reply without Success reads as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' There is no lazy default, so a missing history deserializes as Nothing rather than as an
        ''' empty collection.
        ''' </summary>
        <DataMember(Name:="PrintHistory", EmitDefaultValue:=False)>
        Private m_PrintHistory As InsCollection(Of Objects.Printing.PrintForm)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property PrintHistory As InsCollection(Of Objects.Printing.PrintForm)
            Get
                Return m_PrintHistory
            End Get
            Set
                m_PrintHistory = Value
            End Set
        End Property

        ''' <summary>
        ''' Run by the serializer at each stage, these leave the object unchanged.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    ''' <summary>
    ''' The wrapper name LoadPrintHistory.Request is what the contract relies on.
    ''' </summary>
    <MessageContract(WrapperName:="LoadPrintHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadPrintHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
