' Holds one catastrophe record for claims as a data object whose fields map to columns of the
' ClaimCatastrophe table and to named members of a data contract. Every property setter passes its
' backing field, the new value and the property name to the inherited SetFieldValue, so all writes
' go through one base-class path. Three serialization callbacks share the string and date fields.
' Before writing, blank strings and empty dates are turned into Nothing so that
' EmitDefaultValue:=False leaves them out of the output. After writing, and after reading, they
' are turned back into empty strings and empty dates, so code holding the object sees empty values
' rather than Nothing.
Imports Diamond.Common.Attributes

Namespace Objects.Claims

  ''' <summary>
  ''' An InsObject representing claimCatastrophe in the back end of Diamond
  ''' </summary>
  <Serializable()>
  <System.Runtime.Serialization.DataContractAttribute(Name:="ClaimCatastrophe", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("connection_company", "ClaimCatastrophe", "claimcatastrophe_id", New [String]() {"claimcatastrophe_id"})>
  Public Class Catastrophe
    Inherits InsObject

#Region "Fields"

    ''' <summary>
    ''' Key column of the table, named both in DataField and in the DataTable key list. With
    ''' EmitDefaultValue set to False, a value of 0 is left out of the serialized form and reads
    ''' back as 0.
    ''' </summary>
    <DataField("claimcatastrophe_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
    Protected m_ClaimCatastropheId As Integer

    <DataField("year")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Year", EmitDefaultValue:=False)>
    Protected m_Year As Integer

    ''' <summary>
    ''' Added, EndDate and StartDate are the three InsDateTime fields whose empty and nothing states
    ''' are swapped by the serialization callbacks below.
    ''' </summary>
    <DataField("added")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Added", EmitDefaultValue:=False)>
    Protected m_Added As InsDateTime

    <DataField("users_id")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="UsersId", EmitDefaultValue:=False)>
    Protected m_UsersId As Integer

    ''' <summary>
    ''' One of three fields, with EndDateDisplay and ClaimCatastropheTypeDescription, whose
    ''' DataField carries an extra True argument that the other columns here omit.
    ''' </summary>
    <DataField("login_name", True)>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="LoginName", EmitDefaultValue:=False)>
    Protected m_LoginName As String

    <DataField("enddate")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="EndDate", EmitDefaultValue:=False)>
    Protected m_EndDate As InsDateTime

    <DataField("enddatedisplay", True)>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="EndDateDisplay", EmitDefaultValue:=False)>
    Protected m_EndDateDisplay As [String]

    <DataField("startdate")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="StartDate", EmitDefaultValue:=False)>
    Protected m_StartDate As InsDateTime

    <DataField("year_display_order")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="YearDisplayOrder", EmitDefaultValue:=False)>
    Protected m_YearDisplayOrder As Integer

    <DataField("user_code")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="UserCode", EmitDefaultValue:=False)>
    Protected m_UserCode As [String]

    <DataField("dscr")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As [String]

    <DataField("claimcatastrophetype_dscr", True)>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimCatastropheTypeDescription", EmitDefaultValue:=False)>
    Protected m_ClaimCatastropheTypeDescription As [String]

    <DataField("days_until_waiver")>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="DaysUntilWaiver", EmitDefaultValue:=False)>
    Protected m_DaysUntilWaiver As Integer

#End Region

#Region "Properties"

    ''' <summary>
    ''' Each property reads its field directly and writes through SetFieldValue. The name string
    ''' passed is the public property name, not the column name given in DataField.
    ''' </summary>
    Public Property ClaimCatastropheId As Integer
      Get
        Return Me.m_ClaimCatastropheId
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_ClaimCatastropheId, value, "ClaimCatastropheId")
      End Set
    End Property

    Public Property Year As Integer
      Get
        Return Me.m_Year
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_Year, value, "Year")
      End Set
    End Property
    Public Property Added As InsDateTime
      Get
        Return Me.m_Added
      End Get
      Set(value As InsDateTime)
        SetFieldValue(Me.m_Added, value, "Added")
      End Set
    End Property
    Public Property UsersId As Integer
      Get
        Return Me.m_UsersId
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_UsersId, value, "UsersId")
      End Set
    End Property
    Public Property LoginName As String
      Get
        Return Me.m_LoginName
      End Get
      Set(value As String)
        SetFieldValue(Me.m_LoginName, value, "LoginName")
      End Set
    End Property
    Public Property EndDate As InsDateTime
      Get
        Return Me.m_EndDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(Me.m_EndDate, value, "EndDate")
      End Set
    End Property
    Public Property EndDateDisplay As [String]
      Get
        Return Me.m_EndDateDisplay
      End Get
      Set(value As [String])
        SetFieldValue(Me.m_EndDateDisplay, value, "EndDateDisplay")
      End Set
    End Property
    Public Property StartDate As InsDateTime
      Get
        Return Me.m_StartDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(Me.m_StartDate, value, "StartDate")
      End Set
    End Property
    Public Property YearDisplayOrder As Integer
      Get
        Return Me.m_YearDisplayOrder
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_YearDisplayOrder, value, "YearDisplayOrder")
      End Set
    End Property
    Public Property UserCode As [String]
      Get
        Return Me.m_UserCode
      End Get
      Set(value As [String])
        SetFieldValue(Me.m_UserCode, value, "UserCode")
      End Set
    End Property
    Public Property Description As [String]
      Get
        Return Me.m_Description
      End Get
      Set(value As [String])
        SetFieldValue(Me.m_Description, value, "Description")
      End Set
    End Property
    Public Property ClaimCatastropheTypeDescription As [String]
      Get
        Return Me.m_ClaimCatastropheTypeDescription
      End Get
      Set(value As [String])
        SetFieldValue(Me.m_ClaimCatastropheTypeDescription, value, "ClaimCatastropheTypeDescription")
      End Set
    End Property
    Public Property DaysUntilWaiver As Integer
      Get
        Return Me.m_DaysUntilWaiver
      End Get
      Set(value As Integer)
        SetFieldValue(m_DaysUntilWaiver, value, "DaysUntilWaiver")
      End Set
    End Property

#End Region

#Region "Serialization"

    ''' <summary>
    ''' Runs just before the object is written. Strings that are Nothing or only whitespace become
    ''' Nothing, so EmitDefaultValue:=False omits them; for example, a LoginName of three spaces is
    ''' not written at all.
    ''' </summary>
    <Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
      If m_LoginName Is Nothing OrElse m_LoginName.Trim = String.Empty Then m_LoginName = Nothing
      If m_EndDateDisplay Is Nothing OrElse m_EndDateDisplay.Trim = String.Empty Then m_EndDateDisplay = Nothing
      If m_UserCode Is Nothing OrElse m_UserCode.Trim = String.Empty Then m_UserCode = Nothing
      If m_Description Is Nothing OrElse m_Description.Trim = String.Empty Then m_Description = Nothing
      If m_ClaimCatastropheTypeDescription Is Nothing OrElse m_ClaimCatastropheTypeDescription.Trim = String.Empty Then m_ClaimCatastropheTypeDescription = Nothing
      ' Dates get the same treatment as the blank strings above, using InsDateTime's own IsEmpty
      ' test and SetToNothing state rather than a comparison with a value.
      If m_Added.IsEmpty() Then
        m_Added.SetToNothing()
      End If
      If m_EndDate.IsEmpty() Then
        m_EndDate.SetToNothing()
      End If
      If m_StartDate.IsEmpty() Then
        m_StartDate.SetToNothing()
      End If
    End Sub

    ''' <summary>
    ''' Runs after writing and undoes the blanking done in OnSerializingMethod, but only partly. A
    ''' string that was all whitespace comes back as String.Empty, so a LoginName of three spaces is
    ''' an empty string once serialization finishes.
    ''' </summary>
    <Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
      If m_LoginName Is Nothing Then m_LoginName = String.Empty
      If m_EndDateDisplay Is Nothing Then m_EndDateDisplay = String.Empty
      If m_UserCode Is Nothing Then m_UserCode = String.Empty
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_ClaimCatastropheTypeDescription Is Nothing Then m_ClaimCatastropheTypeDescription = String.Empty
      If m_Added.IsNothing() Then
        m_Added.SetToEmpty()
      End If
      If m_EndDate.IsNothing() Then
        m_EndDate.SetToEmpty()
      End If
      If m_StartDate.IsNothing() Then
        m_StartDate.SetToEmpty()
      End If
    End Sub

    ''' <summary>
    ''' Runs after reading. Members absent from the input are still Nothing at this point and are
    ''' replaced with String.Empty or an empty date, so readers of the object get the same empty
    ''' values as they did before serialization.
    ''' </summary>
    <Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
      If m_LoginName Is Nothing Then m_LoginName = String.Empty
      If m_EndDateDisplay Is Nothing Then m_EndDateDisplay = String.Empty
      If m_UserCode Is Nothing Then m_UserCode = String.Empty
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_ClaimCatastropheTypeDescription Is Nothing Then m_ClaimCatastropheTypeDescription = String.Empty
      If m_Added.IsNothing() Then
        m_Added.SetToEmpty()
      End If
      If m_EndDate.IsNothing() Then
        m_EndDate.SetToEmpty()
      End If
      If m_StartDate.IsNothing() Then
        m_StartDate.SetToEmpty()
      End If
    End Sub

#End Region

  End Class

End Namespace
