' Holds one row of ids and names for a company, a state, a Lob and an agency, marked with IdField
' and carried as a data contract. Every setter hands its value to SetFieldValue with the property
' name and True. The four Int32 ids are written only when non-zero. The four names pass through
' the same three-hook cycle as the other lookup objects. Whitespace-only names become Nothing
' before writing so they are omitted, and Nothing becomes String.Empty after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.Lookup
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <IdField()> _
    Public Class GetCSLA
        Inherits InsObject

#Region "Public Properties"

#Region "Property:  CompanyId"
        Public Property CompanyId As Int32
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Int32)
                ' The integer ids also go through SetFieldValue, so all eight properties share one
                ' assignment path.
                Me.SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property
        ''' <summary>
        ''' EmitDefaultValue:=False drops an id of 0 from the output, and the reader then keeps 0.
        ''' An unset id and an id of 0 therefore look the same after a round trip; this applies to
        ''' StateId, LobId and AgencyId as well.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Private m_CompanyId As Int32

#End Region

#Region "Property:  CompanyName"
        Public Property CompanyName As String
            Get
                Return m_CompanyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_CompanyName, value, "CompanyName", True)
            End Set
        End Property
        <DataMember(Name:="CompanyName", EmitDefaultValue:=False)> _
        Private m_CompanyName As String

#End Region

#Region "Property:  StateId"
        Public Property StateId As Int32
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Private m_StateId As Int32

#End Region

#Region "Property:  StateName"
        Public Property StateName As String
            Get
                Return m_StateName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_StateName, value, "StateName", True)
            End Set
        End Property
        <DataMember(Name:="StateName", EmitDefaultValue:=False)> _
        Private m_StateName As String

#End Region

#Region "Property:  LobId"
        Public Property LobId As Int32
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Private m_LobId As Int32

#End Region

#Region "Property:  LobName"
        Public Property LobName As String
            Get
                Return m_LobName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_LobName, value, "LobName", True)
            End Set
        End Property
        <DataMember(Name:="LobName", EmitDefaultValue:=False)> _
        Private m_LobName As String

#End Region

#Region "Property:  AgencyId"
        Public Property AgencyId As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Int32

#End Region

#Region "Property:  AgencyName"
        Public Property AgencyName As String
            Get
                Return m_AgencyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AgencyName, value, "AgencyName", True)
            End Set
        End Property
        <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> _
        Private m_AgencyName As String

#End Region

#End Region

#Region "Constructors"

        Public Sub New()
            MyBase.New()

        End Sub

#End Region

#Region "Friend Methods"

#Region "Serialization Methods"

#Region "Method:  OnSerializingMethod"
        ''' <summary>
        ''' Only the name fields are touched; the ids are value types and need no handling. For
        ''' example, CompanyName "" and StateName " " both become Nothing, and neither is written.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CompanyName) Then m_CompanyName = Nothing
            If String.IsNullOrWhiteSpace(m_StateName) Then m_StateName = Nothing
            If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyName) Then m_AgencyName = Nothing
        End Sub
#End Region

#Region "Method:  OnSerializedMethod"
        ''' <summary>
        ''' Puts String.Empty back into any name left Nothing. A name that held only spaces is now
        ''' "" rather than its former spaces.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_StateName Is Nothing Then m_StateName = String.Empty
            If m_LobName Is Nothing Then m_LobName = String.Empty
            If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
        End Sub
#End Region

#Region "Method:  OnDeserializedMethod"
        ''' <summary>
        ''' Names the sender omitted arrive as Nothing and are replaced with String.Empty, so all
        ''' four name getters return a string after reading.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Respond to Deserialization of this hierarchy by setting instance 
            'variables to default values depending on how the class was initialized.
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_StateName Is Nothing Then m_StateName = String.Empty
            If m_LobName Is Nothing Then m_LobName = String.Empty
            If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
        End Sub
#End Region

#End Region

#End Region

    End Class
End Namespace
