Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects


Namespace PolicyService.LogClientRulesActivity


#Region " Message Data "

    ''' <summary>
    ''' Carries the identifiers a log request sends. Each value lives in a private field marked
    ''' DataMember, so the serializer reads and writes the fields directly and never runs the
    ''' property setters.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        #Region " Properties "

        ''' <summary>
        ''' A PolicyId, PolicyImageNum or TransTypeId of 0 is omitted from the message and read back
        ''' as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' The Name argument fixes the element name, so renaming the field or property leaves the
        ''' message format unchanged.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)>
        Private m_TransTypeId As Integer

        Public Property TransTypeId() As Integer
            Get
                Return m_TransTypeId
            End Get
            Set(ByVal value As Integer)
                m_TransTypeId = value
            End Set
        End Property

        #End Region

    End Class

    ''' <summary>
    ''' This class derives from InsObject, unlike the other response data types here, which derive
    ''' from ResponseDataBase.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits InsObject

        #Region " Private Member Vars "

        ''' <summary>
        ''' False is not emitted and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' An id of 0 is not emitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ClientRulesActivityId", EmitDefaultValue:=False)>
        Private m_ClientRulesActivityId As Integer

        #End Region


        #Region " Properties "

        ''' <summary>
        ''' Only the field is serialized, so a value set here travels in the message only when it is
        ''' True.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' After deserialization, 0 here looks the same whether the sender sent 0 or sent no
        ''' element at all.
        ''' </summary>
        Public Property ClientRulesActivityId() As Integer
            Get
                Return m_ClientRulesActivityId
            End Get
            Set(ByVal value As Integer)
                m_ClientRulesActivityId = value
            End Set
        End Property


        #End Region

        #Region " Serialization "

        ''' <summary>
        ''' The serializer calls this just before a ResponseData is written, so anything added here
        ''' runs for every response sent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' The serializer calls this after a ResponseData is read, once its data members have been
        ''' set.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

        #End Region


    End Class

#End Region


#Region " Messages "

    ''' <summary>
    ''' WrapperName sets the element that wraps the message body, so clients of the service depend
    ''' on it. RequestBase over RequestData supplies the body type.
    ''' </summary>
    <MessageContract(WrapperName:="LogClientRulesActivity.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Pairs ResponseBase with ResponseData under its own wrapper element name.
    ''' </summary>
    <MessageContract(WrapperName:="LogClientRulesActivity.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
