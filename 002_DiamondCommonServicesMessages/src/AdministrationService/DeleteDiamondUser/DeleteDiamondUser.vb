' Defines the messages for deleting a user: the request sends a DiamondUsers record, and the
' response returns a success flag and an error message. Serialization callbacks on the response
' keep a blank ErrorMsg off the wire and make it an empty string rather than Nothing on both ends.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.DeleteDiamondUser

    <DataContract()>
    <KnownType(GetType(DiamondUsers))>
    Public Class RequestData

        Inherits RequestDataBase


        <DataMember(Name:="UserRecord", EmitDefaultValue:=False)> _
        Protected m_UserRecord As DiamondUsers

        Public Property UserRecord() As DiamondUsers
            Get
                Return m_UserRecord
            End Get
            Set(ByVal value As DiamondUsers)
                m_UserRecord = value
            End Set
        End Property

    End Class

    <DataContract()> _
    <KnownType(GetType(DiamondUsers))> _
    Public Class ResponseData

        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Protected m_Success As Boolean

        ''' <summary>
        ''' Callers can rely on ErrorMsg being non-null after a response is deserialized, because of
        ''' the callbacks below.
        ''' </summary>
        <DataMember(Name:="ErrorMsg", EmitDefaultValue:=False)> _
        Protected m_ErrorMsg As String

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get

            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property ErrorMsg() As String
            Get
                Return m_ErrorMsg
            End Get

            Set(ByVal value As String)
                m_ErrorMsg = value
            End Set
        End Property

        ''' <summary>
        ''' Blank or whitespace-only text becomes Nothing, so the ErrorMsg element is not written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ErrorMsg) Then
                m_ErrorMsg = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Restores the sender's copy after writing; text made only of spaces is left as "" rather
        ''' than its original value.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ErrorMsg Is Nothing Then
                m_ErrorMsg = ""
            End If
        End Sub
        ''' <summary>
        ''' An ErrorMsg missing from the received message arrives as Nothing and is replaced with ""
        ''' here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ErrorMsg Is Nothing Then
                m_ErrorMsg = ""
            End If
        End Sub

    End Class

    <MessageContract(WrapperName:="DeleteDiamondUser.Request")> _
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteDiamondUser.Response")> _
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
