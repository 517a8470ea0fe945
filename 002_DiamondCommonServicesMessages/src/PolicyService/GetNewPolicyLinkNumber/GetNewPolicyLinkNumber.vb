' Defines the request and response messages for obtaining a new policy link number. The request
' carries two integer ids, and the reply carries a Success flag and the number as a string.
' Request and Response bind each data class to the wrapper names GetNewPolicyLinkNumber.Request
' and GetNewPolicyLinkNumber.Response. Callbacks on ResponseData keep a blank link number out of
' the payload and make sure the field holds String.Empty rather than Nothing after serialization
' or deserialization.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Catalogs
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Types
Imports Diamond.Common.Services.Params

Namespace PolicyService.GetNewPolicyLinkNumber
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' A value of 0 in either id is not emitted, so the receiver reads 0 back from the missing
        ''' element; it cannot tell an unset id from an explicit zero.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32
        <DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)>
        Private m_PolicyTypeId As Int32

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyTypeId() As Int32
            Get
                Return m_PolicyTypeId
            End Get
            Set(ByVal value As Int32)
                m_PolicyTypeId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        ''' <summary>
        ''' Only Nothing is omitted by EmitDefaultValue False, so the callbacks below first turn
        ''' empty or whitespace text into Nothing.
        ''' </summary>
        <DataMember(Name:="NewPolicyLinkNumber", EmitDefaultValue:=False)>
        Private m_NewPolicyLinkNumber As String

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property NewPolicyLinkNumber() As String
            Get
                Return m_NewPolicyLinkNumber
            End Get
            Set(ByVal value As String)
                m_NewPolicyLinkNumber = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A link number such as "" or "   " is replaced by Nothing here, so no
            ' NewPolicyLinkNumber element is written.
            If String.IsNullOrWhiteSpace(m_NewPolicyLinkNumber) Then m_NewPolicyLinkNumber = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' After writing, the field is reset to String.Empty, so the responder's object keeps a
            ' non-null value; whitespace that was stripped is not restored.
            If m_NewPolicyLinkNumber Is Nothing Then m_NewPolicyLinkNumber = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' When the reply has no NewPolicyLinkNumber element the field stays Nothing, so it is
            ' normalised to String.Empty for the reader.
            If m_NewPolicyLinkNumber Is Nothing Then m_NewPolicyLinkNumber = String.Empty
        End Sub

    End Class

    <MessageContract(WrapperName:="GetNewPolicyLinkNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetNewPolicyLinkNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
