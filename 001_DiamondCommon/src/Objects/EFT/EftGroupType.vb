' Describes an EFT group type as a Byte id and a description. Both a DataTable and a DataLoader
' attribute name the EftGroupType table. The description starts as String.Empty, and the
' serialization callbacks keep it from being Nothing except while it is being written: a blank is
' set to Nothing before writing so it is omitted, then restored to String.Empty after writing and
' after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.EFT
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()>
    <DataTable("Connection_Company", "EftGroupType", "eftgrouptype_id", "eftgrouptype_id")>
    <DataLoader("Connection_Company", "EftGroupType")> _
    Public Class EftGroupType
        Inherits InsObject

#Region "Private Methods"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A whitespace-only description such as "  " is set to Nothing here, so
            ' EmitDefaultValue:=False drops it from the output.
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' A description missing from the input arrives as Nothing, because deserialization skips
        ''' the field initializer, so it is set back to String.Empty here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' A Byte holds only 0 to 255. An id of 0 is omitted from serialized output because of
        ''' EmitDefaultValue:=False.
        ''' </summary>
        <DataMember(Name:="EFTGroupTypeId", EmitDefaultValue:=False), DataField("eftgrouptype_id")> _
        Private m_EFTGroupTypeId As Byte
        Public Property EFTGroupTypeId() As Byte
            Set(ByVal Value As Byte)
                MyBase.SetFieldValue(Me.m_EFTGroupTypeId, Value, "EFTGroupTypeId", True)
            End Set
            Get
                Return Me.m_EFTGroupTypeId
            End Get
        End Property

        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")> _
        Private m_Description As String = String.Empty
        Public Property Description() As String
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Me.m_Description, Value, "Description", True)
            End Set
            Get
                Return Me.m_Description
            End Get
        End Property

#End Region

    End Class
End Namespace
