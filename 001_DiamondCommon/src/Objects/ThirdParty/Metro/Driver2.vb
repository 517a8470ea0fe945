' Carries a driver's name, birth date and address, with no license fields, under a data contract,
' filled from a policy driver or a claims claimant. The policy constructor leaves State empty,
' while the claimant constructor sets it from StateAbbreviation. Every member has EmitDefaultValue
' False. The callbacks therefore turn whitespace strings into Nothing before a write so they are
' omitted, restore empty strings after it, and replace strings missing on read with empty strings.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
  <DataContract([Namespace]:="http://www.metroreporting.com", Name:="Driver2"), Serializable>
  Public Class Driver2


#Region "Declarations"

    <DataMember(Name:="Last", EmitDefaultValue:=False)>
    Private m_Last As String = String.Empty

    <DataMember(Name:="First", EmitDefaultValue:=False)>
    Private m_First As String = String.Empty

    <DataMember(Name:="Middle", EmitDefaultValue:=False)>
    Private m_Middle As String = String.Empty

    ''' <summary>
    ''' 1/1/1800 is not Date's default, so an unset DOB is still written; only Date's default value
    ''' is omitted.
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
    ''' Leaves all strings empty and DOB at 1/1/1800.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Name and Address are each checked for Nothing, so a missing part leaves its fields at their
    ''' initial values; the driver argument itself must not be Nothing. Only StreetName fills
    ''' Address1.
    ''' </summary>
    Public Sub New(driver As Policy.Driver)

      If driver.Name IsNot Nothing Then
        Me.Last = driver.Name.LastName
        Me.Middle = driver.Name.MiddleName
        Me.First = driver.Name.FirstName
        ' CDate converts BirthDate to Date and throws if it cannot, after the name fields are
        ' already set.
        Me.DOB = CDate(driver.Name.BirthDate)
      End If

      If driver.Address IsNot Nothing Then
        Me.Address1 = driver.Address.StreetName
        Me.City = driver.Address.City
        Me.Zip = driver.Address.Zip
      End If

    End Sub

    ''' <summary>
    ''' Name and Address must be present. Address1 is DisplayAddress cut before the last match of
    ''' City, so a street sharing the city name survives. For example, "9 Elm Ave Lakeside" with
    ''' City "Lakeside" cuts at 10 and gives "9 Elm Ave". The city is matched without regard to
    ''' case; a City that is not found leaves the whole DisplayAddress, trimmed.
    ''' </summary>
    Public Sub New(claimant As Claims.Claimant.Claimant)
      ' A City of Nothing makes LastIndexOf throw, so City must be set as well.
      Dim Loc As Integer = claimant.Address.DisplayAddress.LastIndexOf(claimant.Address.City, StringComparison.OrdinalIgnoreCase)

      Me.Address1 = If(Loc >= 0, claimant.Address.DisplayAddress.Remove(Loc), claimant.Address.DisplayAddress).Trim
      Me.City = claimant.Address.City
      ' BirthDate's DateTime member is used as is, with no CDate conversion as in the policy
      ' overload.
      Me.DOB = claimant.Name.BirthDate.DateTime
      Me.First = claimant.Name.FirstName
      Me.Last = claimant.Name.LastName
      Me.Middle = claimant.Name.MiddleName
      Me.State = claimant.Address.StateAbbreviation
      Me.Zip = claimant.Address.Zip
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
    ''' Runs just before writing. DOB has no check, so it is written unless it equals Date's
    ''' default.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      '  A User defined method that is executed before the object is serialized.

      If String.IsNullOrWhiteSpace(Me.m_Last) Then Me.m_Last = Nothing
      If String.IsNullOrWhiteSpace(Me.m_First) Then Me.m_First = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Middle) Then Me.m_Middle = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Address1) Then Me.m_Address1 = Nothing
      If String.IsNullOrWhiteSpace(Me.m_City) Then Me.m_City = Nothing
      If String.IsNullOrWhiteSpace(Me.m_State) Then Me.m_State = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Zip) Then Me.m_Zip = Nothing

    End Sub

    ''' <summary>
    ''' Runs after writing. Strings that held only whitespace come back empty rather than with their
    ''' former spaces, so serializing changes them.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      '  A User defined method that is executed after the object is serialized.

      If Me.m_Last Is Nothing Then Me.m_Last = String.Empty
      If Me.m_First Is Nothing Then Me.m_First = String.Empty
      If Me.m_Middle Is Nothing Then Me.m_Middle = String.Empty
      If Me.m_Address1 Is Nothing Then Me.m_Address1 = String.Empty
      If Me.m_City Is Nothing Then Me.m_City = String.Empty
      If Me.m_State Is Nothing Then Me.m_State = String.Empty
      If Me.m_Zip Is Nothing Then Me.m_Zip = String.Empty
    End Sub

    ''' <summary>
    ''' Deserialization does not run field initializers, so absent strings arrive as Nothing and are
    ''' made empty here. An absent DOB stays at Date's default rather than 1/1/1800.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' A user defined method that is executed when the object is deserialized. 
      If Me.m_Last Is Nothing Then Me.m_Last = String.Empty
      If Me.m_First Is Nothing Then Me.m_First = String.Empty
      If Me.m_Middle Is Nothing Then Me.m_Middle = String.Empty
      If Me.m_Address1 Is Nothing Then Me.m_Address1 = String.Empty
      If Me.m_City Is Nothing Then Me.m_City = String.Empty
      If Me.m_State Is Nothing Then Me.m_State = String.Empty
      If Me.m_Zip Is Nothing Then Me.m_Zip = String.Empty
    End Sub

#End Region

  End Class

End Namespace
