' Carries a client's two names, address, sort name and id as a data-contract lookup result. The
' four string properties hand each new value to the base class's SetFieldValue with the property
' name and True. ClientId instead stores straight into a Protected field behind an Overridable
' property. Serialization hooks turn whitespace-only strings into Nothing before writing so they
' are omitted, and turn Nothing back into String.Empty after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Lookup
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClientDetail
        Inherits InsObject

#Region "Public Properties"

#Region "Property:  Name1"
        Public Property Name1 As String
            Get
                Return m_Name1
            End Get
            Set(ByVal value As String)
                ' Assignment is left to SetFieldValue, which is given the field, the new value,
                ' the property name and True; the getter returns whatever that call leaves in the
                ' field.
                Me.SetFieldValue(m_Name1, value, "Name1", True)
            End Set
        End Property
        <DataMember(Name:="Name1", EmitDefaultValue:=False)> _
        Private m_Name1 As String

#End Region

#Region "Property:  Name2"
        Public Property Name2 As String
            Get
                Return m_Name2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Name2, value, "Name2", True)
            End Set
        End Property
        <DataMember(Name:="Name2", EmitDefaultValue:=False)> _
        Private m_Name2 As String

#End Region

#Region "Property:  ClientAddress"
        Public Property ClientAddress As String
            Get
                Return m_ClientAddress
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ClientAddress, value, "ClientAddress", True)
            End Set
        End Property
        <DataMember(Name:="ClientAddress", EmitDefaultValue:=False)> _
        Private m_ClientAddress As String

#End Region

#Region "Property:  ClientId"
        ''' <summary>
        ''' Unlike the string properties, this setter bypasses SetFieldValue and assigns the field
        ''' directly. Because the property is Overridable and its field is Protected, a subclass can
        ''' change both how the id is read and how it is stored.
        ''' </summary>
        Public Overridable Property ClientId As Int32
            Get
                Return m_ClientId
            End Get
            Set(ByVal value As Int32)
                m_ClientId = value
            End Set
        End Property
        ''' <summary>
        ''' An id of 0 is omitted when serializing because of EmitDefaultValue:=False, and it reads
        ''' back as 0.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Protected m_ClientId As Int32

#End Region


#Region "Property:  ClientSortName"
        Public Property ClientSortName As String
            Get
                Return m_ClientSortName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ClientSortName, value, "ClientSortName", True)
            End Set
        End Property
        <DataMember(Name:="ClientSortName", EmitDefaultValue:=False)> _
        Private m_ClientSortName As String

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
        ''' Before writing, a value such as Name2 = " " becomes Nothing and is left out of the
        ''' output. ClientId is not touched here because an Int32 cannot be Nothing.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Name1) Then m_Name1 = Nothing
            If String.IsNullOrWhiteSpace(m_Name2) Then m_Name2 = Nothing
            If String.IsNullOrWhiteSpace(m_ClientAddress) Then m_ClientAddress = Nothing
            If String.IsNullOrWhiteSpace(m_ClientSortName) Then m_ClientSortName = Nothing
        End Sub
#End Region

#Region "Method:  OnSerializedMethod"

        ''' <summary>
        ''' Restores String.Empty for every string that is Nothing once writing is done. The object
        ''' the caller still holds therefore does not keep the Nothing set by the step above.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Name1 Is Nothing Then m_Name1 = String.Empty
            If m_Name2 Is Nothing Then m_Name2 = String.Empty
            If m_ClientAddress Is Nothing Then m_ClientAddress = String.Empty
            If m_ClientSortName Is Nothing Then m_ClientSortName = String.Empty
        End Sub
#End Region

#Region "Method:  OnDeserializedMethod"

        ''' <summary>
        ''' After reading, any of the four strings absent from the data is still Nothing and is set
        ''' to String.Empty here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Name1 Is Nothing Then m_Name1 = String.Empty
            If m_Name2 Is Nothing Then m_Name2 = String.Empty
            If m_ClientAddress Is Nothing Then m_ClientAddress = String.Empty
            If m_ClientSortName Is Nothing Then m_ClientSortName = String.Empty
        End Sub
#End Region

#End Region

#End Region

    End Class
End Namespace
