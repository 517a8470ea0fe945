' Defines the request and response messages for a print-history filter call. A caller fills
' RequestData with a policy, image number, flags, recipients and category filters, and wraps it in
' Request. The reply is a Response whose ResponseData carries a success flag and a collection of
' PrintForm entries. Every data member sets EmitDefaultValue to False, so zero, False and Nothing
' are left out of the payload and read back as those same defaults. Only RequestData's callbacks
' change state: they work as a set so that a blank Description travels as absent but is
' String.Empty in memory on both sides.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Printing
Imports System.Xml.Serialization

Namespace PrintingService.FilterPrintHistory

    ''' <summary>
    ''' Registers PrintType and PrintRecipient with the data contract serializer as known types for
    ''' this contract, alongside the base RequestDataBase members.
    ''' </summary>
    <DataContract, KnownType(GetType(Enums.Printing.PrintType)), KnownType(GetType(Enums.Printing.PrintRecipient))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PolicyId of 0 is not written, and the receiver reads 0 when it is absent, so 0 and
        ''' "never set" look the same on the wire.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="LegacyPrint", EmitDefaultValue:=False)>
        Private m_LegacyPrint As Boolean

        <DataMember(Name:="FormCategoryView", EmitDefaultValue:=False)>
        Private m_FormCategoryView As Boolean

        <DataMember(Name:="AllImages", EmitDefaultValue:=False)>
        Private m_AllImages As Boolean

        ''' <summary>
        ''' Only Nothing is dropped from the payload; an empty list is not the default value, so it
        ''' is still written as an empty element.
        ''' </summary>
        <DataMember(Name:="PrintRecipients", EmitDefaultValue:=False)>
        Private m_PrintRecipients As List(Of PrintRecipient)

        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String

        <DataMember(Name:="FormCategoryId", EmitDefaultValue:=False)>
        Private m_FormCategoryId As Integer

        ''' <summary>
        ''' Carried as free text that nothing here parses or checks; Nothing is omitted while an
        ''' empty string is written.
        ''' </summary>
        <DataMember(Name:="ReturnSpecificFormCategories", EmitDefaultValue:=False)>
        Private m_ReturnSpecificFormCategories As String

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

        Public Property AllImages As Boolean
            Get
                Return m_AllImages
            End Get
            Set
                m_AllImages = Value
            End Set
        End Property

        Public ReadOnly Property PrintRecipients As List(Of PrintRecipient)
            Get
                ' The data contract serializer does not run the constructor. A payload without
                ' PrintRecipients therefore leaves the field Nothing until this getter first runs,
                ' so readers always get a list they can add to.
                If m_PrintRecipients Is Nothing Then
                    m_PrintRecipients = New List(Of PrintRecipient)
                End If
                Return m_PrintRecipients
            End Get
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                m_Description = value
            End Set
        End Property

        Public Property FormCategoryId As Integer
            Get
                Return m_FormCategoryId
            End Get
            Set(value As Integer)
                m_FormCategoryId = value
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

        ''' <summary>
        ''' Runs before the object is written: a Description of Nothing, "" or "   " becomes
        ''' Nothing, which EmitDefaultValue False then drops from the payload.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing set above into String.Empty, so a sender's
        ''' Description of "   " ends up as "" rather than its original spaces.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A missing Description element arrives as Nothing and is replaced here, so Description is
        ''' never Nothing right after deserialization.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

    End Class

    <DataContract, KnownType(GetType(Objects.Printing.PrintForm))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, so a reply with no Success element reads as False, the same as a
        ''' reported failure.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' There is no lazy default here, so a reply without PrintHistory leaves the property
        ''' Nothing and callers need to check it before iterating.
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
        ''' The serializer calls these three ResponseData callbacks at the same points as
        ''' RequestData's, but they leave the object unchanged.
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
    ''' WrapperName fixes the wrapper element's name for the message body, so the contract depends
    ''' on this string and not on the class name Request, which repeats in every operation
    ''' namespace.
    ''' </summary>
    <MessageContract(WrapperName:="FilterPrintHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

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
    ''' Pairs with Request above through the matching FilterPrintHistory prefix in its wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="FilterPrintHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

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

End Namespace
