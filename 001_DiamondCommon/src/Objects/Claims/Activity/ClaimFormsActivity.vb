' Holds one claim forms activity record as a serializable data object: each scalar field carries a
' column name for data mapping and a data contract member name. Every setter passes the new value
' and the property name to the inherited SetFieldValue helper rather than assigning the field. The
' three serialization callbacks run as a sequence. Before writing, a blank description and the
' 1800-01-01 placeholder date become Nothing, so the serializer leaves them out. After writing,
' and again after reading, Nothing goes back to an empty string and the placeholder date, so the
' object in memory keeps non-null values.
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.Claims


Namespace Objects.Claims.Activity

<Serializable()>
<DataContract(Name:="ClaimFormsActivity", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ClaimFormsActivity
    Inherits InsObject

#Region " Properties: Scalar"

    ''' <summary>
    ''' Each scalar field pairs a DataField column name with a DataMember wire name. Because
    ''' EmitDefaultValue is False, an integer left at 0 is not written to the output and reads back
    ''' as 0.
    ''' </summary>
    <DataField("claimcontrol_id")>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Protected m_ClaimControlId As Integer
    Public Property ClaimControlId() As Integer
        Get
            Return m_ClaimControlId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId")
        End Set
    End Property

    <DataField("claimant_num")>
    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
    Protected m_ClaimantNum As Integer
    Public Property ClaimantNum() As Integer
        Get
            Return m_ClaimantNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum")
        End Set
    End Property

    <DataField("feature_num")>
    <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
    Protected m_FeatureNum As Integer
    Public Property FeatureNum() As Integer
        Get
            Return m_FeatureNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_FeatureNum, value, "FeatureNum")
        End Set
    End Property

    <DataField("transaction_num")>
    <DataMember(Name:="TransactionNum", EmitDefaultValue:=False)>
    Protected m_TransactionNum As Integer
    Public Property TransactionNum() As Integer
        Get
            Return m_TransactionNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_TransactionNum, value, "TransactionNum")
        End Set
    End Property

    ''' <summary>
    ''' This field is stored under the column code but exposed as ActivityCode. As with the
    ''' integers, the enum's zero value is not written when serializing.
    ''' </summary>
    <DataField("code")>
    <DataMember(Name:="ActivityCode", EmitDefaultValue:=False)>
    Protected m_ActivityCode As ClaimFormsActivityCode
    Public Property ActivityCode() As ClaimFormsActivityCode
        Get
            Return m_ActivityCode
        End Get
        Set(ByVal value As ClaimFormsActivityCode)
            SetFieldValue(Of ClaimFormsActivityCode)(m_ActivityCode, value, "ActivityCode")
        End Set
    End Property

    <DataField("users_id")>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Protected m_UsersId As Integer
    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_UsersId, value, "UsersId")
        End Set
    End Property

    <DataField("dscr")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String
    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_Description, value, "Description")
        End Set
    End Property
    
    ''' <summary>
    ''' This field has no DataField attribute, so only the data contract maps it. The initializer
    ''' gives new instances the 1800-01-01 placeholder instead of Nothing.
    ''' </summary>
    <DataMember(Name:="AddedDate", EmitDefaultValue:=False)> _
    Protected m_AddedDate As System.Nullable(Of Date) = New Date(1800, 1, 1)
    Public Property AddedDate() As System.Nullable(Of Date)
        Get
            Return m_AddedDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            SetFieldValue(Of System.Nullable(Of Date))(m_AddedDate, value, "AddedDate")
        End Set
    End Property
#End Region

#Region "Serialization: Data Contract Null/Nothing Values"

    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If (String.IsNullOrWhiteSpace(m_Description)) Then m_Description = Nothing
        ' Comparing a Nullable date with a literal yields Nothing when the field is already
        ' Nothing, and If treats that as False, so a null date stays null.
        If (m_AddedDate = #1/1/1800#) Then m_AddedDate = Nothing
    End Sub

    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' This runs once the write has finished and undoes the nulling above. For example, a
        ' Description of three spaces becomes Nothing for the write and then an empty string, not
        ' the original spaces.
        If (m_Description Is Nothing) Then m_Description = String.Empty
        If (Not m_AddedDate.HasValue) Then m_AddedDate = #1/1/1800#
    End Sub

    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' This is needed because the data contract serializer does not run field initializers, so
        ' an AddedDate missing from the input would otherwise stay Nothing instead of the
        ' placeholder.
        If (m_Description Is Nothing) Then m_Description = String.Empty
        If (Not m_AddedDate.HasValue) Then m_AddedDate = #1/1/1800#
    End Sub

#End Region

End Class
End Namespace
