' Sends a policy image's notices and questionnaires to the printing service to be saved. The reply
' carries the same collection type back in ResponseData. RequestData and ResponseData each hold
' one InsCollection of NoticeAndQuestionnaire, which is registered as a known type on both sides.
' Request and Response wrap them under named message contracts. All callbacks here are empty, so
' values travel as set, and EmitDefaultValue False drops 0 ids and Nothing collections.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Xml.Serialization

Namespace PrintingService.SaveNoticesAndQuestionnaires

    ''' <summary>
    ''' Registering NoticeAndQuestionnaire on this contract and again on ResponseData lets each side
    ''' read the collection's elements independently.
    ''' </summary>
    <DataContract, KnownType(GetType(Diamond.Common.Objects.Policy.NoticeAndQuestionnaire))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' This collection has a setter and no lazy default, so it is Nothing until a caller
        ''' assigns one. An assigned empty collection is written, while Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="NoticesAndQuestionnaires", EmitDefaultValue:=False)>
        Private m_NoticesAndQuestionnaires As InsCollection(Of Diamond.Common.Objects.Policy.NoticeAndQuestionnaire)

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

        Public Property NoticesAndQuestionnaires As InsCollection(Of Diamond.Common.Objects.Policy.NoticeAndQuestionnaire)
            Get
                Return m_NoticesAndQuestionnaires
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.NoticeAndQuestionnaire))
                m_NoticesAndQuestionnaires = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these callbacks before writing, after writing and after reading;
        ''' none changes a field.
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

    <DataContract, KnownType(GetType(Diamond.Common.Objects.Policy.NoticeAndQuestionnaire))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The returned collection has no lazy default either, so a reply without this element
        ''' leaves NoticesAndQuestionnaires as Nothing rather than empty.
        ''' </summary>
        <DataMember(Name:="NoticesAndQuestionnaires", EmitDefaultValue:=False)>
        Private m_NoticesAndQuestionnaires As InsCollection(Of Diamond.Common.Objects.Policy.NoticeAndQuestionnaire)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property NoticesAndQuestionnaires As InsCollection(Of Diamond.Common.Objects.Policy.NoticeAndQuestionnaire)
            Get
                Return m_NoticesAndQuestionnaires
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.NoticeAndQuestionnaire))
                m_NoticesAndQuestionnaires = value
            End Set
        End Property

        ''' <summary>
        ''' These callbacks are also empty and leave the reply as received.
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
    ''' The wire contract relies on the wrapper name SaveNoticesAndQuestionnaires.Request, not on
    ''' the class name.
    ''' </summary>
    <MessageContract(WrapperName:="SaveNoticesAndQuestionnaires.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' This pairs with the request above through the shared operation prefix.
    ''' </summary>
    <MessageContract(WrapperName:="SaveNoticesAndQuestionnaires.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
