' Carries one driver's name, license, birth date and address under a data contract, filled either
' from a policy driver or from a claims claimant. The two filling constructors set different
' subsets: the policy one leaves State and LicenseState empty, and the claimant one leaves
' LicenseState empty. Every member has EmitDefaultValue False, so the callbacks turn whitespace
' strings into Nothing before a write and restore them as empty strings after it. Strings missing
' on read also become empty strings.
Imports System.Runtime.Serialization
Namespace Objects.ThirdParty.Metro
  <DataContract([Namespace]:="http://www.metroreporting.com", Name:="Driver1"), Serializable>
  Public Class Driver1

#Region "Declarations"

    <DataMember(Name:="Last", EmitDefaultValue:=False)>
    Private m_Last As String = String.Empty

    <DataMember(Name:="First", EmitDefaultValue:=False)>
    Private m_First As String = String.Empty

    <DataMember(Name:="Middle", EmitDefaultValue:=False)>
    Private m_Middle As String = String.Empty

    <DataMember(Name:="DrLicenseNumber", EmitDefaultValue:=False)>
    Private m_DrLicenseNumber As String = String.Empty

    <DataMember(Name:="LicenseState", EmitDefaultValue:=False)>
    Private m_LicenseState As String = String.Empty

    ''' <summary>
    ''' DOB starts at 1/1/1800 rather than Date's default, so an unset birth date is still written.
    ''' Only a DOB equal to Date's default is left out, for example one that was missing on read,
    ''' where initializers do not run.
    ''' </summary>
    <DataMember(Name:="DOB", EmitDefaultValue:=False)>
    Private m_DOB As Date = #1/1/1800#

    <DataMember(Name:="Address1", EmitDefaultValue:=False)>
    Private m_Address1 As String = String.Empty

    <DataMember(Name:="City", EmitDefaultValue:=False)>
    Private m_City As String = String.Empty

    <DataMember(Name:="State", EmitDefaultValue:=False)>
    Private m_State As String = String.Empty

    <DataMember(Name:="Zip", EmitDefaultValue:=False)>
    Private m_Zip As String = String.Empty

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Leaves every field at its initializer: empty strings and a DOB of 1/1/1800.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Name and Address are each checked for Nothing, so a driver with no Name keeps empty name and
    ''' license fields and a DOB of 1/1/1800; the driver argument itself must not be Nothing. Only
    ''' StreetName goes into Address1, and neither State nor LicenseState is set.
    ''' </summary>
    Public Sub New(driver As Policy.Driver)

      If driver.Name IsNot Nothing Then
        Me.Last = driver.Name.LastName
        Me.Middle = driver.Name.MiddleName
        Me.First = driver.Name.FirstName
        Me.DrLicenseNumber = driver.Name.DLN

        ' CDate converts BirthDate to Date; if it cannot, it throws here, after the name and
        ' license fields have already been assigned.
        Me.DOB = CDate(driver.Name.BirthDate)
      End If
      If driver.Address IsNot Nothing Then
        Me.Address1 = driver.Address.StreetName
        Me.City = driver.Address.City
        Me.Zip = driver.Address.Zip
      End If
    End Sub

    ''' <summary>
    ''' Unlike the policy overload, Name and Address are read with no Nothing check, so both must be
    ''' present. Address.City must not be Nothing either, or LastIndexOf throws. LicenseState is
    ''' left empty.
    ''' </summary>
    Public Sub New(claimant As Claims.Claimant.Claimant)
      ' The last match is used so that a street containing the city name stays whole. For example,
      ' "12 Oak St Springfield" with City "Springfield" gives 10, and Address1 becomes "12 Oak
      ' St". The city is matched without regard to case; if it is not found, the whole display
      ' address is used, trimmed.
      Dim Loc As Integer = claimant.Address.DisplayAddress.LastIndexOf(claimant.Address.City, StringComparison.OrdinalIgnoreCase)

      Me.Address1 = If(Loc >= 0, claimant.Address.DisplayAddress.Remove(Loc), claimant.Address.DisplayAddress).Trim
      Me.City = claimant.Address.City
      ' Uses BirthDate's DateTime member directly instead of converting with CDate as the policy
      ' overload does.
      Me.DOB = claimant.Name.BirthDate.DateTime
      Me.First = claimant.Name.FirstName
      Me.Last = claimant.Name.LastName
      Me.Middle = claimant.Name.MiddleName
      Me.State = claimant.Address.StateAbbreviation
      Me.Zip = claimant.Address.Zip
      Me.DrLicenseNumber = claimant.Name.DLN
    End Sub

#End Region

#Region "Properties"

    Property Last As String
      Get
        Return m_Last
      End Get
      Set(ByVal value As String)
        Me.m_Last = value
      End Set
    End Property

    Property First As String
      Get
        Return m_First
      End Get
      Set(ByVal value As String)
        Me.m_First = value
      End Set
    End Property

    Property Middle As String
      Get
        Return m_Middle
      End Get
      Set(ByVal value As String)
        Me.m_Middle = value
      End Set
    End Property

    Public Property DrLicenseNumber() As String
      Get
        Return m_DrLicenseNumber
      End Get
      Set(ByVal value As String)
        Me.m_DrLicenseNumber = value
      End Set
    End Property

    Public Property LicenseState() As String
      Get
        Return m_LicenseState
      End Get
      Set(ByVal value As String)
        Me.m_LicenseState = value
      End Set
    End Property

    Property DOB As Date
      Get
        Return m_DOB
      End Get
      Set(ByVal value As Date)
        Me.m_DOB = value
      End Set
    End Property

    Property Address1 As String
      Get
        Return m_Address1
      End Get
      Set(ByVal value As String)
        Me.m_Address1 = value
      End Set
    End Property

    Property City As String
      Get
        Return m_City
      End Get
      Set(ByVal value As String)
        Me.m_City = value
      End Set
    End Property

    Property State As String
      Get
        Return m_State
      End Get
      Set(ByVal value As String)
        Me.m_State = value
      End Set
    End Property

    Property Zip As String
      Get
        Return m_Zip
      End Get
      Set(ByVal value As String)
        Me.m_Zip = value
      End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Runs just before writing: blank or whitespace strings become Nothing, which EmitDefaultValue
    ''' False then leaves out. DOB is not checked here.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      '  A User defined method that is executed before the object is serialized.

      If String.IsNullOrWhiteSpace(Me.m_Last) Then Me.m_Last = Nothing
      If String.IsNullOrWhiteSpace(Me.m_First) Then Me.m_First = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Middle) Then Me.m_Middle = Nothing
      If String.IsNullOrWhiteSpace(Me.m_DrLicenseNumber) Then Me.m_DrLicenseNumber = Nothing
      If String.IsNullOrWhiteSpace(Me.m_LicenseState) Then Me.m_LicenseState = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Address1) Then Me.m_Address1 = Nothing
      If String.IsNullOrWhiteSpace(Me.m_City) Then Me.m_City = Nothing
      If String.IsNullOrWhiteSpace(Me.m_State) Then Me.m_State = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Zip) Then Me.m_Zip = Nothing

    End Sub

    ''' <summary>
    ''' Runs after writing and puts Nothing back as empty strings, so the object keeps non-null
    ''' strings. A string that held only spaces is now empty rather than its old value.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      '  A User defined method that is executed after the object is serialized.

      If Me.m_Last Is Nothing Then Me.m_Last = String.Empty
      If Me.m_First Is Nothing Then Me.m_First = String.Empty
      If Me.m_Middle Is Nothing Then Me.m_Middle = String.Empty
      If Me.m_DrLicenseNumber Is Nothing Then Me.m_DrLicenseNumber = String.Empty
      If Me.m_LicenseState Is Nothing Then Me.m_LicenseState = String.Empty
      If Me.m_Address1 Is Nothing Then Me.m_Address1 = String.Empty
      If Me.m_City Is Nothing Then Me.m_City = String.Empty
      If Me.m_State Is Nothing Then Me.m_State = String.Empty
      If Me.m_Zip Is Nothing Then Me.m_Zip = String.Empty
    End Sub

    ''' <summary>
    ''' Strings absent from the input arrive as Nothing because initializers are not run, and each
    ''' is set to an empty string here. A missing DOB stays at Date's default, not 1/1/1800.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' A user defined method that is executed when the object is deserialized. 
      If Me.m_Last Is Nothing Then Me.m_Last = String.Empty
      If Me.m_First Is Nothing Then Me.m_First = String.Empty
      If Me.m_Middle Is Nothing Then Me.m_Middle = String.Empty
      If Me.m_DrLicenseNumber Is Nothing Then Me.m_DrLicenseNumber = String.Empty
      If Me.m_LicenseState Is Nothing Then Me.m_LicenseState = String.Empty
      If Me.m_Address1 Is Nothing Then Me.m_Address1 = String.Empty
      If Me.m_City Is Nothing Then Me.m_City = String.Empty
      If Me.m_State Is Nothing Then Me.m_State = String.Empty
      If Me.m_Zip Is Nothing Then Me.m_Zip = String.Empty

    End Sub

#End Region

  End Class

End Namespace
