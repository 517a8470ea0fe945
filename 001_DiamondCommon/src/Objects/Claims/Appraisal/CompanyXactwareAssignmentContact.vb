' Represents an assignment contact identified by a company identifier and a contact number, stored
' through the connection and table named in DataTable. Everything beyond those two numbers comes
' from ClaimEntity and from the Entity attribute, which names separate name, address, phone and
' email link tables along with a set of flags. The class itself adds only the two key fields and
' empty serialization hooks.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal
    ''' <summary>
    ''' The two column names after the table name in DataTable are the same as the two DataField
    ''' columns below, so rename them together; the Entity link names and flags are passed as they
    ''' stand.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="CompanyXactwareAssignmentContact", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Diamond", "CompanyXactwareAssignmentContact", "", "company_id", "companyxactwareassignmentcontact_num")> _
    <Entity("CompanyXactwareAssignmentContactNameLink", "CompanyXactwareAssignmentContactAddressLink", "CompanyXactwareAssignmentContactPhoneLink", "CompanyXactwareAssignmentContactEmailLink", True, False, True, True, False)> _
    <DataFieldMissing("added_date")> _
    Public Class CompanyXactwareAssignmentContact
        Inherits ClaimEntity

#Region " Constructors "

        Public Sub New()

            MyBase.New()

        End Sub
#End Region

#Region " Fields "

        ''' <summary>
        ''' Both fields use EmitDefaultValue:=False, so a value of 0 is omitted from contract output
        ''' and reads back as 0; their setters route through SetFieldValue in the same way as the
        ''' other setters.
        ''' </summary>
        <DataField("company_id")> _
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Int32

        <DataField("companyxactwareassignmentcontact_num")> _
        <DataMember(Name:="CompanyXactwareAssignmentContactNum", EmitDefaultValue:=False)> _
        Protected m_CompanyXactwareAssignmentContactNum As Int32

#End Region

#Region " Properties "

        Public Property CompanyId() As Int32
            Get
                Return m_CompanyId
            End Get

            Set(ByVal value As Int32)
                Me.SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property CompanyXactwareAssignmentContactNum() As Int32
            Get
                Return m_CompanyXactwareAssignmentContactNum
            End Get

            Set(ByVal value As Int32)
                Me.SetFieldValue(m_CompanyXactwareAssignmentContactNum, value, "CompanyXactwareAssignmentContactNum", True)
            End Set

        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' The hooks are empty because neither field declared here has a Nothing or blank state to
        ''' normalise, unlike the string and date fields in ACDAppraisalEstimate.
        ''' </summary>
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
