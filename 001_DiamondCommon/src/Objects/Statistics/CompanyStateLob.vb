' Carries one company, state and LOB combination together with its LOB category, pairing each id
' with its display text. Unlike the extension objects, it has no DataTable attribute, and every
' DataField tag and every SetFieldValue call passes an extra True. The fields are declared first,
' and their properties follow in the same order. Three serialization callbacks handle the four
' text fields: a blank value becomes Nothing before a data contract write so it is omitted,
' String.Empty comes back after the write, and missing values become String.Empty after a read.
Imports System.Runtime.Serialization

Namespace Objects.Statistics
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CompanyStateLob
        Inherits InsObject

        ''' <summary>
        ''' Data contract reads do not run this constructor, so the String.Empty initializers on the
        ''' text fields do not apply to deserialized objects; OnDeserializedMethod covers that.
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' Id fields that are 0 are left out of written data by EmitDefaultValue:=False and read
        ''' back as 0.
        ''' </summary>
        <Attributes.DataField("companystatelob_id", True), DataMember(Name:="CompanyStateLOBId", EmitDefaultValue:=False)>
        Private m_CompanyStateLOBId As Integer

        <Attributes.DataField("lobcategory_id", True), DataMember(Name:="LOBCategoryId", EmitDefaultValue:=False)>
        Private m_LOBCategoryId As Integer

        <Attributes.DataField("lobcategory_dscr", True), DataMember(Name:="LOBCategoryDescription", EmitDefaultValue:=False)>
        Private m_LOBCategoryDescription As String = String.Empty

        <Attributes.DataField("company_id", True), DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        ''' <summary>
        ''' Bound to the commercial_name1 column but exposed under the member name CommercialName.
        ''' </summary>
        <Attributes.DataField("commercial_name1", True), DataMember(Name:="CommercialName", EmitDefaultValue:=False)>
        Private m_CommercialName As String = String.Empty

        <Attributes.DataField("state_id", True), DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        <Attributes.DataField("statename", True), DataMember(Name:="StateName", EmitDefaultValue:=False)>
        Private m_StateName As String = String.Empty

        <Attributes.DataField("lob_id", True), DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer

        <Attributes.DataField("lobname", True), DataMember(Name:="LobName", EmitDefaultValue:=False)>
        Private m_LobName As String = String.Empty

        ''' <summary>
        ''' Every setter in this class passes True as a fourth argument to SetFieldValue, unlike
        ''' most setters in the extension objects, which pass three arguments.
        ''' </summary>
        Public Property CompanyStateLOBId() As Integer
            Get
                Return m_CompanyStateLOBId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyStateLOBId, value, "CompanyStateLOBId", True)
            End Set
        End Property

        Public Property LOBCategoryId() As Integer
            Get
                Return m_LOBCategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LOBCategoryId, value, "LOBCategoryId", True)
            End Set
        End Property

        Public Property LOBCategoryDescription() As String
            Get
                Return m_LOBCategoryDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LOBCategoryDescription, value, "LOBCategoryDescription", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property CommercialName() As String
            Get
                Return m_CommercialName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CommercialName, value, "CommercialName", True)
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        Public Property StateName() As String
            Get
                Return m_StateName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StateName, value, "StateName", True)
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property

        Public Property LobName() As String
            Get
                Return m_LobName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LobName, value, "LobName", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Clears blank text in all four string fields to Nothing before a write. The integer
        ''' fields need no such step because 0 is already their default.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_StateName) Then
                m_StateName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LobName) Then
                m_LobName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CommercialName) Then
                m_CommercialName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LOBCategoryDescription) Then
                m_LOBCategoryDescription = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty, so a state name of "  " becomes "" once the object has been
        ''' written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If
            If m_LobName Is Nothing Then
                m_LobName = String.Empty
            End If
            If m_CommercialName Is Nothing Then
                m_CommercialName = String.Empty
            End If
            If m_LOBCategoryDescription Is Nothing Then
                m_LOBCategoryDescription = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members missing from the read data stay Nothing because initializers do not run; this
        ''' resets all four text fields to String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If
            If m_LobName Is Nothing Then
                m_LobName = String.Empty
            End If
            If m_CommercialName Is Nothing Then
                m_CommercialName = String.Empty
            End If
            If m_LOBCategoryDescription Is Nothing Then
                m_LOBCategoryDescription = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
