' Carries one state entry with its id, name and a state string, as a serializable object with no
' DataTable mapping. Properties route through the inherited SetFieldValue. The callbacks drop
' blank StateName and State from the payload, then set them back to String.Empty after writing and
' after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class LoadStatePerCompany
        Inherits InsObject

#Region " Member Variables "

        <DataField("statename")>
        <DataMember(Name:="StateName", EmitDefaultValue:=False)>
        Private m_StateName As String

        ''' <summary>
        ''' An id of 0 is omitted under EmitDefaultValue:=False and reads back as 0.
        ''' </summary>
        <DataField("state_id")>
        <DataMember(Name:="StateID", EmitDefaultValue:=False)>
        Private m_StateID As Integer

        <DataField("state")>
        <DataMember(Name:="State", EmitDefaultValue:=False)>
        Private m_State As String

#End Region

#Region " Properties "

        ''' <summary>
        ''' Each setter passes its backing field, the property's own name and True to the inherited
        ''' SetFieldValue.
        ''' </summary>
        Public Property StateName As String
            Get
                Return m_StateName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_StateName, value, "StateName", True)
            End Set
        End Property

        Public Property StateID As Integer
            Get
                Return m_StateID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_StateID, value, "StateID", True)
            End Set
        End Property

        Public Property State As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_State, value, "State", True)
            End Set
        End Property

#End Region

#Region "Events Methods"

        ''' <summary>
        ''' Both string fields are handled alike: "  " or String.Empty becomes Nothing, is omitted,
        ''' and ends as String.Empty once OnSerializedMethod runs.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_StateName) Then
                m_StateName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Not called if serialization throws, in which case blank fields stay Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Gives a newly read object String.Empty for either string the payload omitted.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
