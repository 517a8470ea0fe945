' Reply payload with a success flag and a printGUID string. Three serialization callbacks leave
' the string out of the message when it is empty or whitespace, and turn a missing value into
' String.Empty.
Imports System.Runtime.Serialization

Namespace BillingService.UpdateAccountPayPlan
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get

            Set(ByVal value As Boolean)
                m_Success = Value
            End Set

        End Property

        <DataMember(Name:="printGUID", EmitDefaultValue:=False)> Private m_printGUID As String

        Public Property printGUID As String
            Get
                Return m_printGUID
            End Get

            Set(ByVal value As String)
                m_printGUID = Value
            End Set
        End Property

        ''' <summary>
        ''' An empty or whitespace printGUID becomes Nothing before writing, so EmitDefaultValue
        ''' False leaves the element out.
        ''' </summary>
        <OnSerializing>Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_printGUID) Then Me.m_printGUID = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, as the callback below does after reading, so the
        ''' property returns Nothing only on an instance that has not yet been serialized or
        ''' deserialized.
        ''' </summary>
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_printGUID Is Nothing Then Me.m_printGUID = String.Empty
        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_printGUID Is Nothing Then Me.m_printGUID = String.Empty
        End Sub

    End Class
End Namespace
