' Carries one line-of-business entry for a client: its id, company and state ids, display name and
' a Prefill flag. It inherits from InsObject, and each setter passes the field, the new value and
' the property name to SetFieldValue. The serialization callbacks treat LobName like the
' description strings on the dashboard control: a blank value becomes Nothing while writing, and
' Nothing becomes String.Empty afterwards.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Web

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClientLOB

        Inherits InsObject

#Region "Fields"

        ''' <summary>
        ''' With EmitDefaultValue:=False, ids of 0 and a Prefill of False are left out of the
        ''' output. When read back, they simply stay 0 and False.
        ''' </summary>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Int32

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Int32

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Int32

        <DataMember(Name:="LobName", EmitDefaultValue:=False)>
        Protected m_LobName As String

        <DataMember(Name:="Prefill", EmitDefaultValue:=False)>
        Protected m_Prefill As Boolean

#End Region

        Public Sub New()

        End Sub

#Region "DataMembers"

        Public Property LobId As Int32
            Get
                Return m_LobId
            End Get
            Set(value As Int32)
                SetFieldValue(m_LobId, value, NameOf(LobId))
            End Set
        End Property

        Public Property CompanyId As Int32
            Get
                Return m_CompanyId
            End Get
            Set(value As Int32)
                SetFieldValue(m_CompanyId, value, NameOf(CompanyId))
            End Set
        End Property

        Public Property StateId As Int32
            Get
                Return m_StateId
            End Get
            Set(value As Int32)
                SetFieldValue(m_StateId, value, NameOf(StateId))
            End Set
        End Property

        Public Property LobName As String
            Get
                Return m_LobName
            End Get
            Set(value As String)
                SetFieldValue(m_LobName, value, NameOf(LobName))
            End Set
        End Property

        Public Property Prefill As Boolean
            Get
                Return m_Prefill
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Prefill, value, NameOf(Prefill))
            End Set
        End Property

#End Region

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Turning a blank LobName into Nothing lets EmitDefaultValue:=False skip it entirely.
            If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This sets String.Empty back after writing, so a name of "  " is left as String.Empty
            ' rather than its original text.
            If m_LobName Is Nothing Then m_LobName = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A LobName missing from the input is Nothing after reading, since the constructor is
            ' not run, and it becomes String.Empty here.
            If m_LobName Is Nothing Then m_LobName = String.Empty
        End Sub

    End Class

End Namespace
