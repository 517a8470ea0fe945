' Defines the request and response bodies for a comparative-rater call that sends a policy image,
' an originator and remarks, and returns a single Result string. RequestData and ResponseData are
' the serialized bodies, and Request and Response wrap them as message contracts under fixed
' wrapper names. Each data class pairs three serialization callbacks so that a blank string is
' left off the wire, yet reads as String.Empty afterwards on both the sending and the receiving
' side.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace ThirdPartyService.ComparativeRater.TranslateToString

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Omitted from the message when Nothing because EmitDefaultValue is False; it has no lazy
        ''' creation, so readers must handle Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image

        <DataMember(Name:="Originator", EmitDefaultValue:=False)>
        Private m_Originator As String

        ''' <summary>
        ''' Tagged with the "remarks" data field attribute as well as its data member name; no
        ''' callback touches it, so a whitespace value is sent as-is and an absent one stays Nothing
        ''' after deserialization.
        ''' </summary>
        <DataFieldAttribute("remarks")>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)>
        Private m_Remarks As String

        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property Originator As String
            Get
                Return m_Originator
            End Get
            Set(value As String)
                m_Originator = value
            End Set
        End Property

        Public Property Remarks As String
            Get
                Return m_Remarks
            End Get
            Set(value As String)
                m_Remarks = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing: a blank or whitespace Originator becomes Nothing so
        ''' EmitDefaultValue:=False drops the element, e.g. "  " is not sent at all.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Originator) Then m_Originator = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns Nothing back into String.Empty, so the sender never reads
        ''' Nothing afterwards; an original "  " comes back as "" rather than its spaces.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Originator Is Nothing Then m_Originator = String.Empty
        End Sub

        ''' <summary>
        ''' The deserializer skips constructors, so an Originator absent from the message lands as
        ''' Nothing; this replaces it with String.Empty.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Originator Is Nothing Then m_Originator = String.Empty
        End Sub

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As String

        <DataFieldAttribute("remarks")>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)>
        Private m_Remarks As String

        Public Property Result As String
            Get
                Return m_Result
            End Get
            Set(value As String)
                m_Result = value
            End Set
        End Property

        Public Property Remarks As String
            Get
                Return m_Remarks
            End Get
            Set(value As String)
                m_Remarks = value
            End Set
        End Property

        ''' <summary>
        ''' Same blank-to-Nothing step as the request, applied to Result only; Remarks is left as it
        ''' is.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Result) Then m_Result = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Result Is Nothing Then m_Result = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Result Is Nothing Then m_Result = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' The wrapper name fixes the element the body is wrapped in, so both ends must use the same
    ''' value and renaming it changes the wire format.
    ''' </summary>
    <MessageContract(WrapperName:="TranslateToString_Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="TranslateToString_Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
