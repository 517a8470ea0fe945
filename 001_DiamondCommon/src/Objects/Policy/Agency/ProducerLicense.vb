' Represents one license held by an agency producer, with a child collection of
' ProducerLicenseAssignment records, and can describe and validate itself. The Children property
' registers Assignments with the base children list under the name "Assignments", using getter and
' setter delegates. An instance Valid feeds the object's own fields into a shared Valid, which
' reports every failed rule into a DiamondValidation. Serialization callbacks turn a blank license
' number into Nothing before writing and back into String.Empty afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "AgencyProducerLicense", "", "agencyproducer_id", "agencyproducerlicense_num")>
<DataFieldMissing("added_date")>
<KnownType(GetType(ProducerLicenseAssignment))>
Partial Public Class ProducerLicense
    Inherits InsTableObject

#Region "Fields"

    ''' <summary>
    ''' NonSerialized keeps the cached list out of binary serialization, and without a DataMember it
    ''' is skipped by the data contract too. After deserialization it is Nothing, and the Children
    ''' getter rebuilds it on first use.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of ProducerLicense)
    Public Overrides ReadOnly Property Children() As Children
        Get
            ' Built lazily, once per instance. The first call wraps MyBase.Children and adds the
            ' Assignments entry, and later calls return the same object, so the entry is
            ' registered only once.
            If m_Children Is Nothing Then
                m_Children = New Children(Of ProducerLicense)(MyBase.Children)

                ' The getter delegate reads through the Assignments property, so it never yields
                ' Nothing. The setter delegate assigns through the property, and therefore through
                ' SetFieldValue.
                m_Children.Add("Assignments",
                               Function(x) x.Assignments,
                               Sub(x, y) x.Assignments = y)
            End If
            Return m_Children
        End Get
    End Property

    Public Property Assignments() As InsCollection(Of ProducerLicenseAssignment)
        Get
            ' The collection is created on first read without going through SetFieldValue. Merely
            ' reading Assignments therefore leaves a possibly empty collection that
            ' EmitDefaultValue False no longer omits.
            If m_Assignments Is Nothing Then m_Assignments = New InsCollection(Of ProducerLicenseAssignment)()
            Return m_Assignments
        End Get
        Set(ByVal value As InsCollection(Of ProducerLicenseAssignment))
            ' Unlike the scalar setters, this passes False as the last SetFieldValue argument. If
            ' the field ends up Nothing, the next read replaces it with a new empty collection.
            Me.SetFieldValue(m_Assignments, value, "Assignments", False)
        End Set
    End Property

    ''' <summary>
    ''' This field has a DataMember but no DataField attribute, unlike the other scalar fields in
    ''' this class.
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

    <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
    <DataField("eff_date")>
    Protected m_EffectiveDate As Date
    Public Property EffectiveDate() As Date
        Get
            Return m_EffectiveDate
        End Get
        Set(ByVal value As Date)
            Me.SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
        End Set
    End Property

    <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
    <DataField("exp_date")>
    Protected m_ExpirationDate As Date
    Public Property ExpirationDate() As Date
        Get
            Return m_ExpirationDate
        End Get
        Set(ByVal value As Date)
            Me.SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
        End Set
    End Property

    <DataMember(Name:="LicenseNumber", EmitDefaultValue:=False)>
    <DataField("license_number")>
    Protected m_LicenseNumber As String
    Public Property LicenseNumber() As String
        Get
            Return m_LicenseNumber
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(m_LicenseNumber, value, "LicenseNumber", True)
        End Set
    End Property

    <DataMember(Name:="LicenseStateId", EmitDefaultValue:=False)>
    <DataField("license_state_id")>
    Protected m_LicenseStateId As Integer
    Public Property LicenseStateId() As Integer
        Get
            Return m_LicenseStateId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_LicenseStateId, value, "LicenseStateId", True)
        End Set
    End Property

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
    <DataMember(Name:="Assignments", EmitDefaultValue:=False)>
    Protected m_Assignments As InsCollection(Of ProducerLicenseAssignment)
    Public Property ProducerLicenseNumber() As Integer
        Get
            Return m_ProducerLicenseNumber
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_ProducerLicenseNumber, value, "ProducerLicenseNumber", True)
        End Set
    End Property

#End Region

    Sub New()

    End Sub

    ''' <summary>
    ''' Displays some important information to a user who will be viewing the data.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' ToShortDateString follows the current culture, and an unset date prints as Date.MinValue
        ' in that format.
        Return String.Format("Producer Id: {0}, Num: {1}, Lic. Num: {2}, Eff: {3}, Exp: {4}, Lic. State Id: {5}",
                             ProducerId.ToString(),
                             ProducerLicenseNumber.ToString(),
                             LicenseNumber,
                             EffectiveDate.ToShortDateString(),
                             ExpirationDate.ToShortDateString(),
                             LicenseStateId.ToString())
    End Function

    ''' <summary>
    ''' Validates fields.
    ''' </summary>
    ''' <param name="messagePrefix">String describing object.</param>
    ''' <param name="diamondValidation">Existing validatation object.</param>
    ''' <returns>True if no errors added to ValidationResult.</returns>
    Function Valid(ByVal messagePrefix As String, ByVal diamondValidation As DiamondValidation) As Boolean
        ' Passes this object's LicenseNumber, dates and LicenseStateId to the shared overload.
        ' ProducerId, ProducerLicenseNumber and Assignments are not checked.
        Return Valid(messagePrefix,
                     LicenseNumber,
                     EffectiveDate,
                     ExpirationDate,
                     LicenseStateId,
                     diamondValidation)
    End Function

    ''' <summary>
    ''' Validates fields.
    ''' </summary>
    ''' <param name="messagePrefix">String describing object.</param>
    ''' <param name="diamondValidation">Existing validatation object.</param>
    ''' <returns>True if no errors added to ValidationResult.</returns>
    Shared Function Valid(ByVal messagePrefix As String,
                          ByVal licenseNumber As String,
                          ByVal effectiveDate As Date,
                          ByVal expirationDate As Date,
                          ByVal licenseStateId As Integer,
                          ByVal diamondValidation As DiamondValidation) As Boolean

        ' Every check runs with no early exit, so each failing rule adds its own error. For
        ' example, an empty license number with LicenseStateId 0 and valid dates adds two errors
        ' and returns False.
        Dim result As Boolean = True

        If licenseNumber.SafeLength() = 0 Then
            result = False
            diamondValidation.AddError(String.Format("{0}: License number is required.",
                                                     messagePrefix))
        End If

        If Not effectiveDate.IsValid() Then
            result = False
            diamondValidation.AddError(String.Format("{0}: Effective date is invalid.",
                                                     messagePrefix))
        End If

        If Not expirationDate.IsValid() Then
            result = False
            diamondValidation.AddError(String.Format("{0}: Expiration date is invalid.",
                                                     messagePrefix))
        End If

        ' Zero and negative ids both fail this test.
        If Not licenseStateId > 0 Then
            result = False
            diamondValidation.AddError(String.Format("{0}: License state is required.",
                                                     messagePrefix))
        End If

        ' The result is True only when this call added no error; errors already held by
        ' diamondValidation do not affect it.
        Return result

    End Function

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' A whitespace-only number such as "  " becomes Nothing, so EmitDefaultValue False leaves
        ' it out of the payload.
        If String.IsNullOrWhiteSpace(m_LicenseNumber) Then
            m_LicenseNumber = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Restores String.Empty after writing, so a number that was only whitespace is now empty
        ' on the sending object as well.
        If m_LicenseNumber Is Nothing Then
            m_LicenseNumber = String.Empty
        End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' An omitted license number arrives as Nothing, and this turns it into String.Empty, so a
        ' blank number round-trips as an empty string.
        If m_LicenseNumber Is Nothing Then
            m_LicenseNumber = String.Empty
        End If
    End Sub

End Class
End Namespace
