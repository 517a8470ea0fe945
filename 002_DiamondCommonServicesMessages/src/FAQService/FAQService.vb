' Defines the data contracts exchanged by the FAQ operations. Each operation is an outer class
' holding a nested Request derived from FAQServiceRequestBase, so every request carries UserName
' and PolicySystemKey. It also holds a nested Response derived from FAQServiceResponseBase. Reads
' are keyed by a category or item id, saves send a list and get a list of the same type back, and
' deletes send only an id and add no response members of their own.
Imports System.Runtime.Serialization

Namespace FAQService

    ''' <summary>
    ''' Every FAQ request derives from this class. Because these members sit on the base, the
    ''' DataContractSerializer writes them before each derived request's own members.
    ''' </summary>
    <DataContract()>
    Public Class FAQServiceRequestBase
        Inherits Object

        <DataMember()>
        Public Property UserName() As String
        ''' <summary>
        ''' Because it is a value type and DataMember does not mark it required, it deserializes as
        ''' 0 when a sender leaves it out.
        ''' </summary>
        <DataMember()>
        Public Property PolicySystemKey As Integer
    End Class

#Region "GetFAQItemListByCategoryId"
    <DataContract()>
    Public Class GetFAQItemListByCategoryId
        Inherits Object

        <DataContract()>
        Public Class Request
            Inherits FAQServiceRequestBase

            <DataMember()>
            Public Property FAQCategoryId() As Integer
        End Class

        <DataContract()>
        Public Class Response
            Inherits FAQServiceResponseBase

            <DataMember()>
            Public Property FAQItemListByCategoryId() As List(Of Common.Objects.FAQItem)
        End Class
    End Class
#End Region

#Region "GetFAQCategoryItemList"
    <DataContract()>
    Public Class GetFAQCategoryItemList
        Inherits Object

        ''' <summary>
        ''' Declares no members, so the request carries only UserName and PolicySystemKey from the
        ''' base.
        ''' </summary>
        <DataContract()>
        Public Class Request
            Inherits FAQServiceRequestBase

        End Class

        <DataContract()>
        Public Class Response
            Inherits FAQServiceResponseBase

            <DataMember()>
            Public Property FAQCategoryItemList() As List(Of Common.Objects.FAQCategoryItem)
        End Class
    End Class
#End Region

#Region "GetFAQCategoryItemByID"
    <DataContract()>
    Public Class GetFAQCategoryItemByID
        Inherits Object

        <DataContract()>
        Public Class Request
            Inherits FAQServiceRequestBase

            ''' <summary>
            ''' Spelled FAQCategoryID here but FAQCategoryId in the other requests. DataMember names
            ''' are case-sensitive on the wire, so the two spellings are not interchangeable.
            ''' </summary>
            <DataMember()>
            Public Property FAQCategoryID As Integer
        End Class

        <DataContract()>
        Public Class Response
            Inherits FAQServiceResponseBase

            <DataMember()>
            Public Property FAQCategoryItem As Objects.FAQCategoryItem
        End Class
    End Class
#End Region

#Region "SaveFAQList"
    <DataContract()>
    Public Class SaveFAQList
        Inherits Object

        <DataContract()>
        Public Class Request
            Inherits FAQServiceRequestBase

            ''' <summary>
            ''' Request and response share the member name FAQItemList and the element type, so the
            ''' same list shape goes out and comes back.
            ''' </summary>
            <DataMember()>
            Public Property FAQItemList() As List(Of Objects.FAQItem)
        End Class

        <DataContract()>
        Public Class Response
            Inherits FAQServiceResponseBase

            <DataMember()>
            Public Property FAQItemList() As List(Of Objects.FAQItem)
        End Class
    End Class
#End Region

#Region "SaveFAQCategoryList"
    <DataContract()>
    Public Class SaveFAQCategoryList
        Inherits Object

        <DataContract()>
        Public Class Request
            Inherits FAQServiceRequestBase

            <DataMember()>
            Public Property FAQCategoryItemList() As List(Of Objects.FAQCategoryItem)
        End Class

        <DataContract()>
        Public Class Response
            Inherits FAQServiceResponseBase

            <DataMember()>
            Public Property FAQCategoryItemList() As List(Of Objects.FAQCategoryItem)
        End Class
    End Class
#End Region

#Region "DeleteFAQCategory"
    <DataContract()>
    Public Class DeleteFAQCategory
        Inherits Object

        <DataContract()>
        Public Class Request
            Inherits FAQServiceRequestBase

            <DataMember()>
            Public Property FAQCategoryId() As Integer
        End Class

        ''' <summary>
        ''' Declares no members of its own, so the reply holds only what FAQServiceResponseBase
        ''' carries.
        ''' </summary>
        <DataContract()>
        Public Class Response
            Inherits FAQServiceResponseBase

        End Class
    End Class
#End Region

#Region "DeleteFAQItem"
    <DataContract()>
    Public Class DeleteFAQItem
        Inherits Object

        <DataContract()>
        Public Class Request
            Inherits FAQServiceRequestBase

            <DataMember()>
            Public Property FAQItemId() As Integer
        End Class

        <DataContract()>
        Public Class Response
            Inherits FAQServiceResponseBase

        End Class
    End Class
#End Region

End Namespace
