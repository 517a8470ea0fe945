Imports System.Runtime.Serialization


Namespace Objects.Policy
    ''' <summary>
    ''' Represents vehicle year, make and model information
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Attributes.DataTable("Connection_Company", "Make", "", New String() {"make_id"})> <Attributes.DataLoader("Connection_Company", "Make")> _
    Public Class Make
        Inherits InsObject

#Region " Class Properties "
        ''' <summary>
        ''' make_id is the only key column in the DataTable attribute. A MakeId of 0 equals the
        ''' default, so it is not written.
        ''' </summary>
        <Attributes.DataField("make_id")> _
        <DataMember(Name:="MakeId", EmitDefaultValue:=False)> _
        Protected m_MakeId As Integer

        Public Property MakeId() As Integer
            Get
                Return m_MakeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MakeId, value, "MakeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Make of the vehicle.
        ''' </summary>
        <Attributes.DataField("make")> _
        <DataMember(Name:="Make", EmitDefaultValue:=False)> _
        Protected m_Make As String = String.Empty

        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Make, value, "Make", True)
            End Set
        End Property


#End Region

#Region " Serialization Handlers "
        ''' <summary>
        ''' If empty, set non-required fields to nothing before serializing.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only names become Nothing so that EmitDefaultValue:=False omits the
            ' member.
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
        End Sub

        ''' <summary>
        ''' If currently nothing, set non-required fields to empty after serializing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' String.Empty is restored after writing. A name made only of spaces does not get its
            ' original text back.
            If m_Make Is Nothing Then m_Make = String.Empty
        End Sub

        ''' <summary>
        ''' If currently nothing, set non-required fields to empty after deserializing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Field initializers do not run on deserialization, so an omitted Make arrives as
            ' Nothing and is reset here.
            If m_Make Is Nothing Then m_Make = String.Empty
        End Sub

#End Region

    End Class

End Namespace
