' Defines the request and response messages for looking up a first written date by policy number.
' A caller sets RequestData.PolicyNumber, and the Request message carries that data under the
' wrapper name GetFirstWrittenDate.Request. The reply returns ResponseData with a Success flag and
' a DateTime. Callbacks on the request keep a blank policy number off the wire and hand back
' String.Empty instead of Nothing once serialization or deserialization has run.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Catalogs
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Types
Imports Diamond.Common.Services.Params

Namespace PolicyService.GetFirstWrittenDate
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' EmitDefaultValue False drops the element when the field is Nothing, and
        ''' OnSerializingMethod relies on that to leave blank numbers out of the payload.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                m_PolicyNumber = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' An empty or whitespace-only number becomes Nothing so that it is not emitted; for
            ' example, "  " goes out as no PolicyNumber element at all.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This puts back a non-null value once writing ends, so the sender's object holds ""
            ' afterwards; an input of "  " is not restored to its spaces.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A missing PolicyNumber element leaves the field Nothing after reading, so it is
            ' turned into String.Empty for code on the receiving side.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' False and DateTime.MinValue are left out when sent, and a missing element reads back as
        ''' the same default.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        <DataMember(Name:="FirstWrittenDate", EmitDefaultValue:=False)>
        Private m_FirstWrittenDate As DateTime

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property FirstWrittenDate() As DateTime
            Get
                Return m_FirstWrittenDate
            End Get
            Set(ByVal value As DateTime)
                m_FirstWrittenDate = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetFirstWrittenDate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetFirstWrittenDate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
