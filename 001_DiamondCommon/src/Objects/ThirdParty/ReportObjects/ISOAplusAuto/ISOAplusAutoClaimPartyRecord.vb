' Holds one party's details from an auto claim report as twelve string properties. Each property
' is backed by a private field that starts as String.Empty and is serialized by data contract
' under a fixed member name. Reads return the field directly, while writes go through the
' inherited SetFieldValue with the property's name. Three serialization callbacks share these
' fields. Before writing, blank or whitespace-only values become Nothing so that
' EmitDefaultValue:=False leaves them out of the output. After writing, and again after reading,
' any Nothing is turned back into String.Empty, so a field left unset or omitted on the wire reads
' as String.Empty.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.ISOAplusAuto

    ''' <summary>
    ''' DataContract means only members marked DataMember take part in data-contract serialization.
    ''' The contract namespace is part of the type's wire identity, so changing it stops existing
    ''' payloads from matching this class.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ISOAplusAutoClaimPartyRecord
        Inherits InsObject

#Region " Private Members "

        ' Only define non-nullable fields and Data Members that we want to add EmitDefaultValue property
        ' to emit empty or null values.

        <DataMember(Name:="PartyNumber", EmitDefaultValue:=False)>
        Private m_PartyNumber As String = String.Empty

        ''' <summary>
        ''' Every field here follows the same pattern as PartyNumber above. Name fixes the element
        ''' name on the wire regardless of the field's own name. EmitDefaultValue:=False omits the
        ''' element whenever the field holds Nothing. The String.Empty initializer applies only to
        ''' instances built by a constructor, because the data-contract serializer creates objects
        ''' without running initializers.
        ''' </summary>
        <DataMember(Name:="PartyName", EmitDefaultValue:=False)>
        Private m_PartyName As String = String.Empty

        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Private m_Address As String = String.Empty

        <DataMember(Name:="Role", EmitDefaultValue:=False)>
        Private m_Role As String = String.Empty

        <DataMember(Name:="SSN", EmitDefaultValue:=False)>
        Private m_SSN As String = String.Empty

        <DataMember(Name:="SSNState", EmitDefaultValue:=False)>
        Private m_SSNState As String = String.Empty

        <DataMember(Name:="SSNIssuedFrom", EmitDefaultValue:=False)>
        Private m_SSNIssuedFrom As String = String.Empty

        <DataMember(Name:="SSNIssuedTo", EmitDefaultValue:=False)>
        Private m_SSNIssuedTo As String = String.Empty

        <DataMember(Name:="DLN", EmitDefaultValue:=False)>
        Private m_DLN As String = String.Empty

        <DataMember(Name:="DLNState", EmitDefaultValue:=False)>
        Private m_DLNState As String = String.Empty

        <DataMember(Name:="Gender", EmitDefaultValue:=False)>
        Private m_Gender As String = String.Empty

        <DataMember(Name:="DOB", EmitDefaultValue:=False)>
        Private m_DOB As String = String.Empty


#End Region

#Region "Public Properties"

        ''' <summary>
        ''' The getter returns the field as stored. The setter passes the field, the new value and
        ''' the property name to SetFieldValue from InsObject, so whatever that method does on
        ''' assignment applies here. Every other property in this class repeats this shape for its
        ''' own field.
        ''' </summary>
        Public Property PartyNumber As String
            Get
                Return m_PartyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PartyNumber, value, NameOf(PartyNumber))
            End Set
        End Property

        Public Property PartyName As String
            Get
                Return m_PartyName
            End Get
            Set(value As String)
                SetFieldValue(m_PartyName, value, NameOf(PartyName))
            End Set
        End Property

        Public Property Address As String
            Get
                Return m_Address
            End Get
            Set(value As String)
                SetFieldValue(m_Address, value, NameOf(Address))
            End Set
        End Property

        Public Property Role As String
            Get
                Return m_Role
            End Get
            Set(value As String)
                SetFieldValue(m_Role, value, NameOf(Role))
            End Set
        End Property

        Public Property SSN As String
            Get
                Return m_SSN
            End Get
            Set(value As String)
                SetFieldValue(m_SSN, value, NameOf(SSN))
            End Set
        End Property

        Public Property SSNState As String
            Get
                Return m_SSNState
            End Get
            Set(value As String)
                SetFieldValue(m_SSNState, value, NameOf(SSNState))
            End Set
        End Property

        Public Property SSNIssuedFrom As String
            Get
                Return m_SSNIssuedFrom
            End Get
            Set(value As String)
                SetFieldValue(m_SSNIssuedFrom, value, NameOf(SSNIssuedFrom))
            End Set
        End Property

        Public Property SSNIssuedTo As String
            Get
                Return m_SSNIssuedTo
            End Get
            Set(value As String)
                SetFieldValue(m_SSNIssuedTo, value, NameOf(SSNIssuedTo))
            End Set
        End Property

        Public Property DLN As String
            Get
                Return m_DLN
            End Get
            Set(value As String)
                SetFieldValue(m_DLN, value, NameOf(DLN))
            End Set
        End Property

        Public Property DLNState As String
            Get
                Return m_DLNState
            End Get
            Set(value As String)
                SetFieldValue(m_DLNState, value, NameOf(DLNState))
            End Set
        End Property

        Public Property Gender As String
            Get
                Return m_Gender
            End Get
            Set(value As String)
                SetFieldValue(m_Gender, value, NameOf(Gender))
            End Set
        End Property
        ''' <summary>
        ''' DOB is kept as text like the other fields; this class does no date parsing or format
        ''' check on it.
        ''' </summary>
        Public Property DOB As String
            Get
                Return m_DOB
            End Get
            Set(value As String)
                SetFieldValue(m_DOB, value, NameOf(DOB))
            End Set
        End Property


#End Region


#Region "Serialization Methods"

        ''' <summary>
        ''' Runs just before the object is written. IsNullOrWhiteSpace treats Nothing, String.Empty
        ''' and whitespace-only text alike. For example, a PartyName of "   " is set to Nothing
        ''' here, so no PartyName element is written. A non-blank value such as " A " is left as is,
        ''' surrounding spaces included.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_PartyNumber) Then m_PartyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PartyName) Then m_PartyName = Nothing
            If String.IsNullOrWhiteSpace(m_Address) Then m_Address = Nothing
            If String.IsNullOrWhiteSpace(m_Role) Then m_Role = Nothing
            If String.IsNullOrWhiteSpace(m_SSN) Then m_SSN = Nothing
            If String.IsNullOrWhiteSpace(m_SSNState) Then m_SSNState = Nothing
            If String.IsNullOrWhiteSpace(m_SSNIssuedFrom) Then m_SSNIssuedFrom = Nothing
            If String.IsNullOrWhiteSpace(m_SSNIssuedTo) Then m_SSNIssuedTo = Nothing
            If String.IsNullOrWhiteSpace(m_DLN) Then m_DLN = Nothing
            If String.IsNullOrWhiteSpace(m_DLNState) Then m_DLNState = Nothing
            If String.IsNullOrWhiteSpace(m_Gender) Then m_Gender = Nothing
            If String.IsNullOrWhiteSpace(m_DOB) Then m_DOB = Nothing

        End Sub

        ''' <summary>
        ''' Runs after writing finishes and puts String.Empty back in any field that is Nothing,
        ''' undoing the pre-write step. Whitespace-only text does not survive a serialization pass:
        ''' "   " becomes Nothing during writing and String.Empty afterward.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_PartyNumber Is Nothing Then m_PartyNumber = String.Empty
            If m_PartyName Is Nothing Then m_PartyName = String.Empty
            If m_Address Is Nothing Then m_Address = String.Empty
            If m_Role Is Nothing Then m_Role = String.Empty
            If m_SSN Is Nothing Then m_SSN = String.Empty
            If m_SSNState Is Nothing Then m_SSNState = String.Empty
            If m_SSNIssuedFrom Is Nothing Then m_SSNIssuedFrom = String.Empty
            If m_SSNIssuedTo Is Nothing Then m_SSNIssuedTo = String.Empty
            If m_DLN Is Nothing Then m_DLN = String.Empty
            If m_DLNState Is Nothing Then m_DLNState = String.Empty
            If m_Gender Is Nothing Then m_Gender = String.Empty
            If m_DOB Is Nothing Then m_DOB = String.Empty

        End Sub

        ''' <summary>
        ''' Runs after reading. Elements absent from the input, including those omitted because they
        ''' were blank, leave their fields Nothing because initializers did not run. This step sets
        ''' them to String.Empty, so property reads match a newly constructed object.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_PartyNumber Is Nothing Then m_PartyNumber = String.Empty
            If m_PartyName Is Nothing Then m_PartyName = String.Empty
            If m_Address Is Nothing Then m_Address = String.Empty
            If m_Role Is Nothing Then m_Role = String.Empty
            If m_SSN Is Nothing Then m_SSN = String.Empty
            If m_SSNState Is Nothing Then m_SSNState = String.Empty
            If m_SSNIssuedFrom Is Nothing Then m_SSNIssuedFrom = String.Empty
            If m_SSNIssuedTo Is Nothing Then m_SSNIssuedTo = String.Empty
            If m_DLN Is Nothing Then m_DLN = String.Empty
            If m_DLNState Is Nothing Then m_DLNState = String.Empty
            If m_Gender Is Nothing Then m_Gender = String.Empty
            If m_DOB Is Nothing Then m_DOB = String.Empty


        End Sub

#End Region

    End Class
End Namespace
