Imports System.Runtime.Serialization

Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal

    ''' <summary>
    ''' ACD Appraiser details related to an appraisal on a claim.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="ACDAppraiser", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ACDAppraiser", "", New String() {"claimcontrol_id", "claimcontrolvehicle_num", "acdappraiser_num"})>
    Public Class ACDAppraiser
        Inherits InsObject

        ''' <summary>
        ''' The DataTable attribute names no identity column and keys rows on claim control id,
        ''' vehicle number and appraiser number together.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        <DataField("claimcontrolvehicle_num")>
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimControlVehicleNum As Integer
        ''' <summary>
        ''' This member has no EmitDefaultValue False, unlike the others, so a 0 is still written.
        ''' It is part of the three-column key.
        ''' </summary>
        <DataField("acdappraiser_num")>
        <DataMember(Name:="ACDAppraiserNum")>
        Protected m_ACDAppraiserNum As Integer

        <DataField("appraiser_name")>
        <DataMember(Name:="AppraiserName", EmitDefaultValue:=False)>
        Protected m_AppraiserName As String
        <DataField("supervisor_name")>
        <DataMember(Name:="SupervisorName", EmitDefaultValue:=False)>
        Protected m_SupervisorName As String
        <DataField("acdappraisertype_id")>
        <DataMember(Name:="ACDAppraiserTypeId", EmitDefaultValue:=False)>
        Protected m_ACDAppraiserTypeId As Integer
        <DataField("acdassignmenttype_id")>
        <DataMember(Name:="ACDAssignmentTypeId", EmitDefaultValue:=False)>
        Protected m_ACDAssignmentTypeId As Integer

        <DataField("phone_id")>
        <DataMember(Name:="PhoneId", EmitDefaultValue:=False)>
        Protected m_PhoneId As Integer
        ''' <summary>
        ''' Phone has no DataField. Only PhoneId maps to a column, and Phone is reached as a child
        ''' through Children.
        ''' </summary>
        <DataMember(Name:="Phone", EmitDefaultValue:=False)>
        Protected m_Phone As Phone

        ''' <summary>
        ''' Not a DataMember, so the data contract never carries it. Children rebuilds it when it is
        ''' Nothing.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of ACDAppraiser)

#Region "Properties"

        ''' <summary>
        ''' Claim Control Identifier.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ClaimControlId, value)
            End Set
        End Property

        ''' <summary>
        ''' Claim Control Vehicle Number which identifies the specific vehicle on the claim.
        ''' </summary>
        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ClaimControlVehicleNum, value)
            End Set
        End Property

        ''' <summary>
        ''' Appraiser Number which identifies appraiser records on an appraisal.
        ''' </summary>
        Public Property ACDAppraiserNum As Integer
            Get
                Return m_ACDAppraiserNum
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ACDAppraiserNum, value)
            End Set
        End Property

        ''' <summary>
        ''' Appraiser name.
        ''' </summary>
        Public Property AppraiserName As String
            Get
                Return m_AppraiserName
            End Get
            Set(value As String)
                SetFieldValue2(m_AppraiserName, value)
            End Set
        End Property

        ''' <summary>
        ''' Appraiser supervisor.
        ''' </summary>
        Public Property SupervisorName As String
            Get
                Return m_SupervisorName
            End Get
            Set(value As String)
                SetFieldValue2(m_SupervisorName, value)
            End Set
        End Property

        ''' <summary>
        ''' Appraiser type identifier.
        ''' </summary>
        Public Property ACDAppraiserTypeId As Integer
            Get
                Return m_ACDAppraiserTypeId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ACDAppraiserTypeId, value)
            End Set
        End Property

        ''' <summary>
        ''' Appraiser assignment type identifier.
        ''' </summary>
        Public Property ACDAssigmentTypeId As Integer
            Get
                ' The wire name comes from the DataMember on the field, ACDAssignmentTypeId.
                ' Renaming the property does not change the contract.
                Return m_ACDAssignmentTypeId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ACDAssignmentTypeId, value)
            End Set
        End Property

        ''' <summary>
        ''' Phone Identifier.
        ''' </summary>
        Public Property PhoneId As Integer
            Get
                Return m_PhoneId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_PhoneId, value)
            End Set
        End Property

        ''' <summary>
        ''' Phone.
        ''' </summary>
        Public Property Phone As Phone
            Get
                Return m_Phone
            End Get
            Set(value As Phone)
                SetFieldValue2(m_Phone, value)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Built on first read and cached in a NonSerialized field, so a deserialized copy rebuilds
        ''' it when asked. It wraps the base list and adds Phone, whose setter goes through the
        ''' Phone property.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children

            Get
                ' The Nothing check keeps the "Phone" entry from being added again on later reads.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ACDAppraiser)(MyBase.Children)
                    m_Children.Add("Phone", Function(x) x.Phone, Sub(x, y) x.Phone = y)
                End If
                Return m_Children
            End Get
        End Property

#Region "Custom Serialization"

        ''' <summary>
        ''' Blank names become Nothing so EmitDefaultValue False leaves them out of the output. The
        ''' next two callbacks put String.Empty back.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_AppraiserName) Then m_AppraiserName = Nothing
            If String.IsNullOrWhiteSpace(m_SupervisorName) Then m_SupervisorName = Nothing

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            'Set string fields to empty string to avoid the visual basic nothing constant. Setting the values to nothing creates sequencing problems. The visual basic nothing causes double serialization. This ends up making the diamond connector logic very complicated.
            If m_AppraiserName Is Nothing Then m_AppraiserName = String.Empty
            If m_SupervisorName Is Nothing Then m_SupervisorName = String.Empty

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            'Set string fields to empty string to avoid the visual basic nothing constant. Setting the values to nothing creates sequencing problems. The visual basic nothing causes double serialization. This ends up making the diamond connector logic very complicated.
            If m_AppraiserName Is Nothing Then m_AppraiserName = String.Empty
            If m_SupervisorName Is Nothing Then m_SupervisorName = String.Empty

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Claim Appraiser Zip defines Appraisal zip payload.
    ''' </summary>
    <Serializable>
    <DataTable("Connection_Diamond", "ClaimAppraiserZip", "claimappraiserzip_id", New String() {"claimappraiserzip_id"})>
    <DataContract(Name:="ClaimAppraiserZip", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AppraiserZip
        Inherits InsObject

        ''' <summary>
        ''' This class maps to a table on Connection_Diamond rather than Connection_Company, keyed
        ''' on claimappraiserzip_id.
        ''' </summary>
        <DataField("claimappraiser_id")>
        <DataMember(Name:="ClaimAppraiserId", EmitDefaultValue:=False)>
        Protected m_ClaimAppraiserId As Integer
        <DataField("claimappraiserzip_id")>
        <DataMember(Name:="ClaimAppraiserZipId", EmitDefaultValue:=False)>
        Protected m_ClaimAppraiserZipId As IdValue
        ''' <summary>
        ''' The initializer does not run when the data contract serializer creates the object, so
        ''' OnDeserialized is what restores String.Empty for an omitted zip.
        ''' </summary>
        <DataField("zip")>
        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        Protected m_Zip As String = String.Empty

        ''' <summary>
        ''' There is no DataField, so ShouldDelete is not a column and travels only in the contract.
        ''' False is omitted.
        ''' </summary>
        <DataMember(Name:="ShouldDelete", EmitDefaultValue:=False)>
        Protected m_ShouldDelete As Boolean

#Region "Properties"

        ''' <summary>
        ''' Claim Appraiser Identifier.
        ''' </summary>
        Public Property ClaimAppraiserId As Integer
            Get
                Return m_ClaimAppraiserId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ClaimAppraiserId, value)
            End Set
        End Property

        ''' <summary>
        ''' Claim Appraiser Zip unique identifier.
        ''' </summary>
        Public Property ClaimAppraiserZipId As IdValue
            Get
                ' The getter creates an IdValue on first read, so callers never get Nothing. This
                ' does not go through SetFieldValue, and a field that is never read stays Nothing
                ' and is left out of the payload.
                If m_ClaimAppraiserZipId Is Nothing Then m_ClaimAppraiserZipId = New IdValue
                Return m_ClaimAppraiserZipId
            End Get
            Set(value As IdValue)
                SetFieldValue2(m_ClaimAppraiserZipId, value)
            End Set
        End Property

        ''' <summary>
        ''' Appraiser zip code.
        ''' </summary>
        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(value As String)
                SetFieldValue2(m_Zip, value)
            End Set
        End Property

        ''' <summary>
        ''' A flag used by ACD Appraisal when defining appraiser zips.
        ''' </summary>
        Public Property ShouldDelete As Boolean
            Get
                Return m_ShouldDelete
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_ShouldDelete, value)
            End Set
        End Property

#End Region


#Region "Custom Serialization"

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' A blank or whitespace-only zip is omitted from the payload. It becomes String.Empty
            ' again after writing and on the receiver.
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            'Set string fields to empty string to avoid the visual basic nothing constant. Setting the values to nothing creates sequencing problems. The visual basic nothing causes double serialization. This ends up making the diamond connector logic very complicated.
            If m_Zip Is Nothing Then m_Zip = String.Empty

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            'Set string fields to empty string to avoid the visual basic nothing constant. Setting the values to nothing creates sequencing problems. The visual basic nothing causes double serialization. This ends up making the diamond connector logic very complicated.
            If m_Zip Is Nothing Then m_Zip = String.Empty

        End Sub

#End Region


    End Class

End Namespace
