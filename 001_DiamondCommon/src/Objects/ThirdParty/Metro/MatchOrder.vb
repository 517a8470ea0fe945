' Carries one match-order record made of three dates and five strings, all written as
' data-contract members in the shared contract namespace. The serializer drives the three
' callbacks at the end. OnSerializingMethod turns blank or whitespace-only strings into Nothing so
' EmitDefaultValue:=False leaves them out. OnSerializedMethod puts String.Empty back once writing
' is done, and OnDeserializedMethod replaces strings missing from the input with String.Empty.
' After either writing or reading, none of the five strings is Nothing, but a whitespace-only
' value does not survive serialization.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="MatchOrder")>
    Public Class MatchOrder
        ''' <summary>
        ''' The data contract serializer does not call this constructor when reading, so the field
        ''' initializers below do not run for deserialized instances.
        ''' </summary>
        Public Sub New()
        End Sub

        <DataMember(Name:="DateRequested", EmitDefaultValue:=False)>
        Private m_DateRequested As DateTime = New Date(1800, 1, 1)
        Public Property DateRequested As DateTime
            Get
                Return m_DateRequested
            End Get
            Set(value As DateTime)
                m_DateRequested = value
            End Set
        End Property

        <DataMember(Name:="ControlNumber", EmitDefaultValue:=False)>
        Private m_ControlNumber As String = String.Empty
        Public Property ControlNumber As String
            Get
                Return m_ControlNumber
            End Get
            Set(value As String)
                m_ControlNumber = value
            End Set
        End Property

        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Private m_Status As String = String.Empty
        Public Property Status As String
            Get
                Return m_Status
            End Get
            Set(value As String)
                m_Status = value
            End Set
        End Property

        <DataMember(Name:="OrderStatus", EmitDefaultValue:=False)>
        Private m_OrderStatus As String = String.Empty
        Public Property OrderStatus As String
            Get
                Return m_OrderStatus
            End Get
            Set(value As String)
                m_OrderStatus = value
            End Set
        End Property

        <DataMember(Name:="DOL", EmitDefaultValue:=False)>
        Private m_DOL As DateTime = New Date(1800, 1, 1)
        Public Property DOL As DateTime
            Get
                Return m_DOL
            End Get
            Set(value As DateTime)
                m_DOL = value
            End Set
        End Property

        <DataMember(Name:="RequesterName", EmitDefaultValue:=False)>
        Private m_RequesterName As String = String.Empty
        Public Property RequesterName As String
            Get
                Return m_RequesterName
            End Get
            Set(value As String)
                m_RequesterName = value
            End Set
        End Property

        <DataMember(Name:="DateCompleted", EmitDefaultValue:=False)>
        Private m_DateCompleted As DateTime = New Date(1800, 1, 1)
        Public Property DateCompleted As DateTime
            Get
                Return m_DateCompleted
            End Get
            Set(value As DateTime)
                m_DateCompleted = value
            End Set
        End Property

        <DataMember(Name:="ImageLink", EmitDefaultValue:=False)>
        Private m_ImageLink As String = String.Empty
        Public Property ImageLink As String
            Get
                Return m_ImageLink
            End Get
            Set(value As String)
                m_ImageLink = value
            End Set
        End Property

#Region " OnSerializing - OnSerialized - OnDeserialized "

#Region " OnSerializing "
        ''' <summary>
        ''' Runs before the object is written. Example: Status = "   " becomes Nothing here and is
        ''' left out of the output; OnSerializedMethod then sets it to String.Empty, so the spaces
        ''' are gone. The date fields are not touched.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Set Strings properties to Nothing so they won't be emitted
            If String.IsNullOrWhiteSpace(m_ControlNumber) Then m_ControlNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Status) Then m_Status = Nothing
            If String.IsNullOrWhiteSpace(m_OrderStatus) Then m_OrderStatus = Nothing
            If String.IsNullOrWhiteSpace(m_RequesterName) Then m_RequesterName = Nothing
            If String.IsNullOrWhiteSpace(m_ImageLink) Then m_ImageLink = Nothing
        End Sub
#End Region

#Region " OnSerialized "
        ''' <summary>
        ''' Runs after writing, so every string that OnSerializingMethod cleared goes back to
        ''' String.Empty; without it, callers would meet Nothing merely because the object had been
        ''' serialized.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Convert strings properties to String.Empty (after serialization)
            If m_ControlNumber Is Nothing Then m_ControlNumber = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_OrderStatus Is Nothing Then m_OrderStatus = String.Empty
            If m_RequesterName Is Nothing Then m_RequesterName = String.Empty
            If m_ImageLink Is Nothing Then m_ImageLink = String.Empty
        End Sub
#End Region

#Region " OnDeserialized "
        ''' <summary>
        ''' Fields missing from the input stay Nothing because constructors and initializers are
        ''' skipped on read; this turns them into String.Empty so the string properties match a
        ''' freshly constructed instance.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Convert strings properties to String.Empty (after DEserialization)
            If m_ControlNumber Is Nothing Then m_ControlNumber = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_OrderStatus Is Nothing Then m_OrderStatus = String.Empty
            If m_RequesterName Is Nothing Then m_RequesterName = String.Empty
            If m_ImageLink Is Nothing Then m_ImageLink = String.Empty
        End Sub
#End Region

#End Region

    End Class
End Namespace
