' Carries a state's id and name, mapped to the state_id and statename columns, plus a status code
' exposed through IStatusCode. Its serialization hooks turn a blank StateName into Nothing before
' sending, so EmitDefaultValue:=False leaves it out, and back to String.Empty after sending or
' receiving.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class State
        Inherits InsObject
        Implements Diamond.Common.Objects.Interfaces.IStatusCode


#Region " Public Properties "

        <DataField("state_id")> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer
        ''' <summary>
        ''' The message member is named "state" in lower case, not "StateName", so clients of the
        ''' contract must use that name.
        ''' </summary>
        <DataField("statename")> _
        <DataMember(Name:="state", EmitDefaultValue:=False)> _
        Protected m_StateName As String

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_StateId, Value, "StateId")
            End Set
        End Property

        ''' <summary>
        ''' m_StateName has no initializer, so a new State returns Nothing here until a
        ''' serialization hook has run.
        ''' </summary>
        Public Property StateName As String
            Get
                Return m_StateName
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_StateName, Value, "StateName")
            End Set
        End Property

        ''' <summary>
        ''' Only a DataMember is attached, so the status code travels in messages but has no column
        ''' mapping.
        ''' </summary>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> _
       Protected m_StatusCode As Integer

        Public Property StatusCode As Integer Implements Interfaces.IStatusCode.StatusCode
            Get
                Return m_StatusCode
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_StatusCode, Value, "StatusCode")
            End Set
        End Property

#End Region

#Region " Serialization Methods "

        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_StateName) Then
                m_StateName = Nothing
            End If
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
