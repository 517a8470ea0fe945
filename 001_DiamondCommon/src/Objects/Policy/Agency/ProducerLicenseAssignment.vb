' Assigns a producer license to one company, state and LobId combination. Its ProducerId and
' ProducerLicenseNumber use the same agencyproducer_id and agencyproducerlicense_num columns as
' ProducerLicense, which holds these records in its Assignments collection. Setters store through
' the inherited SetFieldValue, and ToString formats the identifying ids for display. An instance
' Valid passes the object's ids to a shared Valid, which collects errors into a DiamondValidation.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "AgencyProducerLicenseCompanyStateLobLink", "", "agencyproducer_id", "agencyproducerlicense_num", "company_id", "state_id", "lob_id")>
<DataFieldMissing("added_date")>
Public Class ProducerLicenseAssignment
    Inherits InsTableObject

#Region "Fields"

    ''' <summary>
    ''' Each Integer id here is omitted from serialized data when it is 0, because EmitDefaultValue
    ''' is False, and it stays 0 after deserialization.
    ''' </summary>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
    <DataField("company_id")>
    Protected m_CompanyId As Integer
    Public Property CompanyId() As Integer
        Get
            Return m_CompanyId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_CompanyId, value, "CompanyId", True)
        End Set
    End Property

    <DataMember(Name:="LobId", EmitDefaultValue:=False)>
    <DataField("lob_id")>
    Protected m_LobId As Integer
    Public Property LobId() As Integer
        Get
            Return m_LobId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_LobId, value, "LobId", True)
        End Set
    End Property

    ''' <summary>
    ''' Valid checks neither ProducerId nor ProducerLicenseNumber, so a record with either left at 0
    ''' still passes.
    ''' </summary>
    <DataMember(Name:="ProducerId", EmitDefaultValue:=False)>
    <DataField("agencyproducer_id")>
    Protected m_ProducerId As Integer
    Public Property ProducerId() As Integer
        Get
            Return m_ProducerId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_ProducerId, value, "ProducerId", True)
        End Set
    End Property

    <DataMember(Name:="ProducerLicenseNumber", EmitDefaultValue:=False)>
    <DataField("agencyproducerlicense_num")>
    Protected m_ProducerLicenseNumber As Integer
    Public Property ProducerLicenseNumber() As Integer
        Get
            Return m_ProducerLicenseNumber
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_ProducerLicenseNumber, value, "ProducerLicenseNumber", True)
        End Set
    End Property

    <DataMember(Name:="StateId", EmitDefaultValue:=False)>
    <DataField("state_id")>
    Protected m_StateId As Integer
    Public Property StateId() As Integer
        Get
            Return m_StateId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_StateId, value, "StateId", True)
        End Set
    End Property

    ''' <summary>
    ''' As in ProducerLicense, this field has a DataMember but no DataField attribute. It is also
    ''' absent from the DataTable attribute's column list, which names the other five columns.
    ''' </summary>
    <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)>
    Protected m_StatusCodeId As Enums.StatusCode
    Public Property StatusCodeId() As Enums.StatusCode
        Get
            Return m_StatusCodeId
        End Get
        Set(ByVal value As Enums.StatusCode)
            Me.SetFieldValue(m_StatusCodeId, value, "StatusCodeId", True)
        End Set
    End Property

#End Region

    Sub New()

    End Sub

    ''' <summary>
    ''' Displays some important information to a user who will be viewing the data.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' Shows the five identifying ids but leaves out StatusCodeId.
        Return String.Format("Producer Id: {0}, Num: {1}, Company Id: {2}, State Id: {3}, Lob Id: {4}",
                             ProducerId.ToString(),
                             ProducerLicenseNumber.ToString(),
                             CompanyId.ToString(),
                             StateId.ToString(),
                             LobId.ToString())
    End Function

    ''' <summary>
    ''' Validates fields.
    ''' </summary>
    ''' <param name="messagePrefix">String describing object.</param>
    ''' <param name="diamondValidation">Existing validatation object.</param>
    ''' <returns>True if no errors added to ValidationResult.</returns>
    Function Valid(ByVal messagePrefix As String, ByVal diamondValidation As DiamondValidation) As Boolean
        ' Forwards only CompanyId, StateId and LobId to the shared overload.
        Return Valid(messagePrefix,
                     CompanyId,
                     StateId,
                     LobId,
                     diamondValidation)
    End Function

    ''' <summary>
    ''' Validates fields.
    ''' </summary>
    ''' <param name="messagePrefix">String describing object.</param>
    ''' <param name="diamondValidation">Existing validatation object.</param>
    ''' <returns>True if no errors added to ValidationResult.</returns>
    Shared Function Valid(ByVal messagePrefix As String,
                          ByVal companyId As Integer,
                          ByVal stateId As Integer,
                          ByVal lobId As Integer,
                          ByVal diamondValidation As DiamondValidation) As Boolean

        ' All three checks always run, so each failing id adds its own message. For example,
        ' companyId 5, stateId 0 and lobId -1 add the state and line messages and return False.
        Dim result As Boolean = True

        ' Not companyId > 0 fails for both 0 and negative values; the state and line checks below
        ' use the same test.
        If Not companyId > 0 Then
            result = False
            diamondValidation.AddError(String.Format("{0}: Company is required.",
                                                     messagePrefix))
        End If

        If Not stateId > 0 Then
            result = False
            diamondValidation.AddError(String.Format("{0}: State is required.",
                                                     messagePrefix))
        End If

        If Not lobId > 0 Then
            result = False
            diamondValidation.AddError(String.Format("{0}: Line of Buiness is required.",
                                                     messagePrefix))
        End If

        ' The result is True only when none of the checks above added an error; errors already
        ' held by diamondValidation do not affect it.
        Return result

    End Function

End Class
End Namespace
