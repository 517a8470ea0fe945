' Pairs a claim control id with a claim catastrophe id as a serializable object. Unlike the
' neighbouring link classes, it names no DataTable. Values can come from the two-argument
' constructor or from the properties, and the serialization hooks are empty.
Imports System.Runtime.Serialization

Namespace Objects.Claims

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="CatAssignment")> _
    Public Class CatAssignment
        Inherits Diamond.Common.Objects.InsObject

#Region " Constructors "

        Public Sub New()

        End Sub

        ''' <summary>
        ''' This assigns the fields directly, so SetFieldValue is not called for these initial
        ''' values, unlike assignments made through the properties. The control id comes first and
        ''' the catastrophe id second: New CatAssignment(1234, 56) gives ClaimControlId 1234 and
        ''' ClaimCatastropheId 56.
        ''' </summary>
        Public Sub New(ByVal claimControlId As Integer, ByVal claimCatastropheId As Integer)
            m_ClaimControlId = claimControlId
            m_ClaimCatastropheId = claimCatastropheId
        End Sub

#End Region

#Region " ClaimCatastropheId "

        ''' <summary>
        ''' The DataField column name here matches the member name exactly, in Pascal case. The
        ''' other classes use lowercase underscore column names.
        ''' </summary>
        <Attributes.DataField("ClaimCatastropheId")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimCatastropheId")> _
        Protected m_ClaimCatastropheId As Integer
        Public Property ClaimCatastropheId() As Integer
            Get
                Return m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimCatastropheId, value, "ClaimCatastropheId", True)
            End Set
        End Property

#End Region

#Region " ClaimControlId "

        <Attributes.DataField("ClaimControlId")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")> _
        Protected m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

#End Region

#Region " Serialization PlaceHolders "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

End Namespace
