' Holds a stored binary record with its key and description, mapped by attributes to Blob table
' columns and to data-contract members. Setters pass each change to the inherited SetFieldValue
' with the property name. The three serialization callbacks keep Description an empty string in
' memory but leave it out of the serialized form when blank.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "Blob")> _
    <DataTable("Connection_Company", "Blob", "blob_id", New String() {"blob_id"})> _
    Public Class Blob
        Inherits InsObject

#Region " Constructors "

        Public Sub New()
            MyBase.New()

            ' Description starts empty rather than Nothing, so callers can use it without a null
            ' check; BlobId and BlobData are left unset here.
            m_Description = String.Empty
        End Sub

#End Region

#Region " Field Declarations "

        <DataField("blob_id")> _
        <DataMember(name:="BlobId", EmitDefaultValue:=False)> _
        Protected m_BlobId As IdValue
        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String
        <DataField("blob_data")> _
        <DataMember(Name:="BlobData", EmitDefaultValue:=False)> _
        Protected m_blobData As Byte()

#End Region

#Region " Field Accessors "

        Public Property BlobId As IdValue
            Get
                ' BlobId is created on first read, so this getter never returns Nothing, even
                ' before a value is loaded or assigned.
                If m_BlobId Is Nothing Then
                    m_BlobId = New IdValue()
                End If
                Return m_BlobId
            End Get
            Set
                SetFieldValue(m_BlobId, Value, "BlobId")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set
                SetFieldValue(m_Description, Value, "Description")
            End Set
        End Property

        Public Property BlobData As Byte()
            Get
                Return m_blobData
            End Get
            Set
                SetFieldValue(m_blobData, Value, "BlobData")
            End Set
        End Property

#End Region

#Region " Event Handlers "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' A blank value such as "  " becomes Nothing so that, with EmitDefaultValue False, the
            ' member is not written; OnSerializedMethod then restores an empty string, not the
            ' original spaces.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' Deserialization does not run the constructor, so a Description missing from the
            ' input would otherwise stay Nothing.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

        End Sub

#End Region

    End Class
End Namespace
