' Defines the data-contract records for an auto claims-history report: three claim record shapes
' held as strings, the two kinds of column line item, and a "prepared by" footer section made of a
' first line, a last line and two columns of lines. Every class routes its property setters
' through the inherited SetFieldValue and keeps its string fields at String.Empty whenever code
' sees them. Each class with string members uses the same three serialization callbacks in a fixed
' order: blank strings are nulled just before writing so they are left out, then restored to
' String.Empty after writing, and any member missing from the input is set to String.Empty after
' reading.
Imports System.Runtime.Serialization

' ReSharper disable once CheckNamespace
Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalAuto

    ''' <summary>
    ''' A claim row with four string members. It has the same shape as PossibleRelatedClaim but is a
    ''' separate type, so a change to one does not carry over to the other.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class VehicleSearchResult
        Inherits InsObject

        ''' <summary>
        ''' Each field starts as String.Empty for objects built in code. Because EmitDefaultValue is
        ''' False, a field is written only when it is not Nothing at the moment of serialization.
        ''' </summary>
        <DataMember(Name:="DateAgeInfo", EmitDefaultValue:=False)>
        Private m_DateAgeInfo As String = String.Empty

        <DataMember(Name:="SubClaims", EmitDefaultValue:=False)>
        Private m_SubClaims As String = String.Empty

        <DataMember(Name:="ClaimType", EmitDefaultValue:=False)>
        Private m_ClaimType As String = String.Empty

        <DataMember(Name:="AmountPaid", EmitDefaultValue:=False)>
        Private m_AmountPaid As String = String.Empty

        Public Property DateAgeInfo As String
            Get
                ' Getters return the field directly, so outside the serialization window callers
                ' see String.Empty rather than Nothing.
                Return m_DateAgeInfo
            End Get
            Set
                ' Every setter in this file passes the field, the new value, the DataMember name
                ' and a flag to the inherited SetFieldValue; string members pass True.
                SetFieldValue(m_DateAgeInfo, Value, "DateAgeInfo", True)
            End Set
        End Property

        Public Property SubClaims As String
            Get
                Return m_SubClaims
            End Get
            Set
                SetFieldValue(m_SubClaims, Value, "SubClaims", True)
            End Set
        End Property

        Public Property ClaimType As String
            Get
                Return m_ClaimType
            End Get
            Set
                SetFieldValue(m_ClaimType, Value, "ClaimType", True)
            End Set
        End Property

        Public Property AmountPaid As String
            Get
                Return m_AmountPaid
            End Get
            Set
                SetFieldValue(m_AmountPaid, Value, "AmountPaid", True)
            End Set
        End Property

        'NOTE:  The xmlOptions.EmptyStringsToNull property is not used to prevent null pointer exceptions in custom code.
        ' Therefore, nullification for empty string members must be done here for serialization to verify actual empty property values.
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Runs before the serializer reads the fields. Any value that is empty or only
            ' whitespace becomes Nothing, so EmitDefaultValue:=False drops the element. For
            ' example, "  " and "" both produce no DateAgeInfo element, while "3 yrs" is written
            ' as is.
            If String.IsNullOrWhiteSpace(m_DateAgeInfo) Then
                m_DateAgeInfo = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SubClaims) Then
                m_SubClaims = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClaimType) Then
                m_ClaimType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AmountPaid) Then
                m_AmountPaid = Nothing
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after writing and undoes the nulling above so the live object goes back to
            ' String.Empty. A value that was whitespace only, such as "  ", comes back as ""
            ' rather than its old text.
            If m_DateAgeInfo Is Nothing Then
                m_DateAgeInfo = String.Empty
            End If
            If m_SubClaims Is Nothing Then
                m_SubClaims = String.Empty
            End If
            If m_ClaimType Is Nothing Then
                m_ClaimType = String.Empty
            End If
            If m_AmountPaid Is Nothing Then
                m_AmountPaid = String.Empty
            End If
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The data contract serializer does not run field initializers or constructors, so a
            ' member absent from the input stays Nothing. This restores String.Empty for each one,
            ' matching what a newly built object holds.
            If m_DateAgeInfo Is Nothing Then
                m_DateAgeInfo = String.Empty
            End If
            If m_SubClaims Is Nothing Then
                m_SubClaims = String.Empty
            End If
            If m_ClaimType Is Nothing Then
                m_ClaimType = String.Empty
            End If
            If m_AmountPaid Is Nothing Then
                m_AmountPaid = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Same four members and the same three callbacks as VehicleSearchResult; keep both in step by
    ''' hand if a member is added.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PossibleRelatedClaim
        Inherits InsObject

        <DataMember(Name:="DateAgeInfo", EmitDefaultValue:=False)>
        Private m_DateAgeInfo As String = String.Empty

        <DataMember(Name:="SubClaims", EmitDefaultValue:=False)>
        Private m_SubClaims As String = String.Empty

        <DataMember(Name:="ClaimType", EmitDefaultValue:=False)>
        Private m_ClaimType As String = String.Empty

        <DataMember(Name:="AmountPaid", EmitDefaultValue:=False)>
        Private m_AmountPaid As String = String.Empty

        Public Property DateAgeInfo As String
            Get
                Return m_DateAgeInfo
            End Get
            Set
                SetFieldValue(m_DateAgeInfo, Value, "DateAgeInfo", True)
            End Set
        End Property

        Public Property SubClaims As String
            Get
                Return m_SubClaims
            End Get
            Set
                SetFieldValue(m_SubClaims, Value, "SubClaims", True)
            End Set
        End Property

        Public Property ClaimType As String
            Get
                Return m_ClaimType
            End Get
            Set
                SetFieldValue(m_ClaimType, Value, "ClaimType", True)
            End Set
        End Property

        Public Property AmountPaid As String
            Get
                Return m_AmountPaid
            End Get
            Set
                SetFieldValue(m_AmountPaid, Value, "AmountPaid", True)
            End Set
        End Property

        'NOTE:  The xmlOptions.EmptyStringsToNull property is not used to prevent null pointer exceptions in custom code.
        ' Therefore, nullification for empty string members must be done here for serialization to verify actual empty property values.
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DateAgeInfo) Then
                m_DateAgeInfo = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SubClaims) Then
                m_SubClaims = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClaimType) Then
                m_ClaimType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AmountPaid) Then
                m_AmountPaid = Nothing
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_DateAgeInfo Is Nothing Then
                m_DateAgeInfo = String.Empty
            End If
            If m_SubClaims Is Nothing Then
                m_SubClaims = String.Empty
            End If
            If m_ClaimType Is Nothing Then
                m_ClaimType = String.Empty
            End If
            If m_AmountPaid Is Nothing Then
                m_AmountPaid = String.Empty
            End If
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_DateAgeInfo Is Nothing Then
                m_DateAgeInfo = String.Empty
            End If
            If m_SubClaims Is Nothing Then
                m_SubClaims = String.Empty
            End If
            If m_ClaimType Is Nothing Then
                m_ClaimType = String.Empty
            End If
            If m_AmountPaid Is Nothing Then
                m_AmountPaid = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The fullest claim row: the four shared members plus six more, all strings.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ReportedClaimHistory
        Inherits InsObject

        <DataMember(Name:="DateAgeInfo", EmitDefaultValue:=False)>
        Private m_DateAgeInfo As String = String.Empty

        <DataMember(Name:="SubClaims", EmitDefaultValue:=False)>
        Private m_SubClaims As String = String.Empty

        <DataMember(Name:="ClaimType", EmitDefaultValue:=False)>
        Private m_ClaimType As String = String.Empty

        <DataMember(Name:="AmountPaid", EmitDefaultValue:=False)>
        Private m_AmountPaid As String = String.Empty

        ''' <summary>
        ''' These six members follow the same EmitDefaultValue and String.Empty rules as the first
        ''' four.
        ''' </summary>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
        Private m_VehicleNum As String = String.Empty

        <DataMember(Name:="ClueFileNumber", EmitDefaultValue:=False)>
        Private m_ClueFileNumber As String = String.Empty

        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Private m_ClaimNumber As String = String.Empty

        <DataMember(Name:="PolicyType", EmitDefaultValue:=False)>
        Private m_PolicyType As String = String.Empty

        <DataMember(Name:="Company", EmitDefaultValue:=False)>
        Private m_Company As String = String.Empty

        <DataMember(Name:="DriverDetail", EmitDefaultValue:=False)>
        Private m_DriverDetail As String = String.Empty

        Public Property DateAgeInfo As String
            Get
                Return m_DateAgeInfo
            End Get
            Set
                ' Every setter in this class passes True to SetFieldValue, the same as the other
                ' string members in this file.
                SetFieldValue(m_DateAgeInfo, Value, "DateAgeInfo", True)
            End Set
        End Property

        Public Property SubClaims As String
            Get
                Return m_SubClaims
            End Get
            Set
                SetFieldValue(m_SubClaims, Value, "SubClaims", True)
            End Set
        End Property

        Public Property ClaimType As String
            Get
                Return m_ClaimType
            End Get
            Set
                SetFieldValue(m_ClaimType, Value, "ClaimType", True)
            End Set
        End Property

        Public Property AmountPaid As String
            Get
                Return m_AmountPaid
            End Get
            Set
                SetFieldValue(m_AmountPaid, Value, "AmountPaid", True)
            End Set
        End Property

        Public Property VehicleNum As String
            Get
                Return m_VehicleNum
            End Get
            Set
                SetFieldValue(m_VehicleNum, Value, "VehicleNum", True)
            End Set
        End Property

        Public Property ClueFileNumber As String
            Get
                Return m_ClueFileNumber
            End Get
            Set
                SetFieldValue(m_ClueFileNumber, Value, "ClueFileNumber", True)
            End Set
        End Property

        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set
                SetFieldValue(m_ClaimNumber, Value, "ClaimNumber", True)
            End Set
        End Property

        Public Property PolicyType As String
            Get
                Return m_PolicyType
            End Get
            Set
                SetFieldValue(m_PolicyType, Value, "PolicyType", True)
            End Set
        End Property

        Public Property Company As String
            Get
                Return m_Company
            End Get
            Set
                SetFieldValue(m_Company, Value, "Company", True)
            End Set
        End Property

        Public Property DriverDetail As String
            Get
                Return m_DriverDetail
            End Get
            Set
                SetFieldValue(m_DriverDetail, Value, "DriverDetail", True)
            End Set
        End Property

        'NOTE:  The xmlOptions.EmptyStringsToNull property is not used to prevent null pointer exceptions in custom code.
        ' Therefore, nullification for empty string members must be done here for serialization to verify actual empty property values.
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' All ten string fields are checked here. A new string member must be added to this
            ' method and to both methods below, or it can be written as an empty element, or read
            ' back as Nothing.
            If String.IsNullOrWhiteSpace(m_DateAgeInfo) Then
                m_DateAgeInfo = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SubClaims) Then
                m_SubClaims = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClaimType) Then
                m_ClaimType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AmountPaid) Then
                m_AmountPaid = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_VehicleNum) Then
                m_VehicleNum = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClueFileNumber) Then
                m_ClueFileNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
                m_ClaimNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyType) Then
                m_PolicyType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Company) Then
                m_Company = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DriverDetail) Then
                m_DriverDetail = Nothing
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores String.Empty for all ten fields after writing, in the same order as the
            ' nulling above.
            If m_DateAgeInfo Is Nothing Then
                m_DateAgeInfo = String.Empty
            End If
            If m_SubClaims Is Nothing Then
                m_SubClaims = String.Empty
            End If
            If m_ClaimType Is Nothing Then
                m_ClaimType = String.Empty
            End If
            If m_AmountPaid Is Nothing Then
                m_AmountPaid = String.Empty
            End If
            If m_VehicleNum Is Nothing Then
                m_VehicleNum = String.Empty
            End If
            If m_ClueFileNumber Is Nothing Then
                m_ClueFileNumber = String.Empty
            End If
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_PolicyType Is Nothing Then
                m_PolicyType = String.Empty
            End If
            If m_Company Is Nothing Then
                m_Company = String.Empty
            End If
            If m_DriverDetail Is Nothing Then
                m_DriverDetail = String.Empty
            End If
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A stream holding only ClaimNumber, for example, leaves the other nine fields
            ' Nothing; each is set to String.Empty here.
            If m_DateAgeInfo Is Nothing Then
                m_DateAgeInfo = String.Empty
            End If
            If m_SubClaims Is Nothing Then
                m_SubClaims = String.Empty
            End If
            If m_ClaimType Is Nothing Then
                m_ClaimType = String.Empty
            End If
            If m_AmountPaid Is Nothing Then
                m_AmountPaid = String.Empty
            End If
            If m_VehicleNum Is Nothing Then
                m_VehicleNum = String.Empty
            End If
            If m_ClueFileNumber Is Nothing Then
                m_ClueFileNumber = String.Empty
            End If
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            If m_PolicyType Is Nothing Then
                m_PolicyType = String.Empty
            End If
            If m_Company Is Nothing Then
                m_Company = String.Empty
            End If
            If m_DriverDetail Is Nothing Then
                m_DriverDetail = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A single line of the left column in PreparedBySection. Having its own type, apart from the
    ''' right-column item, keeps the two column collections separately typed.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PreparedLeftColumnDataItem
        Inherits DataItem

        ''' <summary>
        ''' Leaves DataLine at whatever DataItem gives it.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(buffer As String)
            ' DataLine is inherited from DataItem; the buffer is stored there unchanged.
            DataLine = buffer
        End Sub
    End Class

    ''' <summary>
    ''' Right-column counterpart of PreparedLeftColumnDataItem, with the same two constructors.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PreparedRightColumnDataItem
        Inherits DataItem

        Public Sub New()

        End Sub

        Public Sub New(buffer As String)
            DataLine = buffer
        End Sub
    End Class

    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class PreparedBySection
        Inherits InsObject

        ''' <summary>
        ''' FirstLine and LastLine are set by the constructor but follow the same blank-to-Nothing
        ''' rules as the claim rows when serialized.
        ''' </summary>
        <DataMember(Name:="FirstLine", EmitDefaultValue:=False)>
        Private m_FirstLine As String = String.Empty

        <DataMember(Name:="LastLine", EmitDefaultValue:=False)>
        Private m_LastLine As String = String.Empty

        ''' <summary>
        ''' The child registry is left out of binary serialization. After any round trip it is
        ''' Nothing, and the Children getter builds it again on first use.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of PreparedBySection)

        ''' <summary>
        ''' Fills the section with fixed text: a first line, three left-column lines, three
        ''' right-column lines and a last line, added through the lazy getters in the order shown.
        ''' Deserialization does not run this constructor, so a read object holds only the lines
        ''' found in the stream.
        ''' </summary>
        Public Sub New()
            FirstLine = "--------- Prepared By: Comprehensive Loss Underwriting Exchange ---------"
            LeftColumnItems.Add(New PreparedLeftColumnDataItem("ChoicePoint Inc., Atlanta, GA."))
            LeftColumnItems.Add(New PreparedLeftColumnDataItem("ChoicePoint Insurance Consumer Center"))
            LeftColumnItems.Add(New PreparedLeftColumnDataItem("Atlanta, Georgia 30348-51108"))
            RightColumnItems.Add(New PreparedRightColumnDataItem("For additional information contact:"))
            RightColumnItems.Add(New PreparedRightColumnDataItem("P.O. Box 105108"))
            RightColumnItems.Add(New PreparedRightColumnDataItem("Telephone:  1-800-456-6004"))
            LastLine = "'C.L.U.E.' is a registered trademark of ChoicePoint Asset Company."
        End Sub

        Public Property FirstLine As String
            Get
                Return m_FirstLine
            End Get
            Set(value As String)
                SetFieldValue(m_FirstLine, value, "FirstLine", True)
            End Set
        End Property
        ''' <summary>
        ''' Starts as Nothing and is created on first access through LeftColumnItems, so it stays
        ''' Nothing only while nothing has touched the property.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LeftColumnItems", EmitDefaultValue:=False)>
        Protected m_LeftColumnItems As InsCollection(Of PreparedLeftColumnDataItem)

        Public Property LeftColumnItems As InsCollection(Of PreparedLeftColumnDataItem)
            Get
                ' Lazy creation means callers never get Nothing from the getter, whether the
                ' object was built in code or read from a stream that lacked this member.
                If m_LeftColumnItems Is Nothing Then
                    m_LeftColumnItems = New InsCollection(Of PreparedLeftColumnDataItem)()
                End If
                Return m_LeftColumnItems
            End Get
            Set(value As InsCollection(Of PreparedLeftColumnDataItem))
                ' The collection setters pass False to SetFieldValue where the string setters pass
                ' True.
                SetFieldValue(m_LeftColumnItems, value, "LeftColumnItems", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="RightColumnItems", EmitDefaultValue:=False)>
        Protected m_RightColumnItems As InsCollection(Of PreparedRightColumnDataItem)

        Public Property RightColumnItems As InsCollection(Of PreparedRightColumnDataItem)
            Get
                ' Same lazy creation as the left column.
                If m_RightColumnItems Is Nothing Then
                    m_RightColumnItems = New InsCollection(Of PreparedRightColumnDataItem)()
                End If
                Return m_RightColumnItems
            End Get
            Set(value As InsCollection(Of PreparedRightColumnDataItem))
                SetFieldValue(m_RightColumnItems, value, "RightColumnItems", False)
            End Set
        End Property

        Public Property LastLine As String
            Get
                Return m_LastLine
            End Get
            Set(value As String)
                SetFieldValue(m_LastLine, value, "LastLine", True)
            End Set
        End Property

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once and cached, starting from the base class's Children. Every later call
                ' returns the same instance.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of PreparedBySection)(MyBase.Children)
                    ' The registered names match the DataMember names. Each entry gets a getter,
                    ' which goes through the lazy property and so never yields Nothing, and a
                    ' setter that goes back through the property setter.
                    m_Children.Add(Of InsCollection(Of PreparedLeftColumnDataItem))("LeftColumnItems", Function(x) x.LeftColumnItems, Sub(x, y) x.LeftColumnItems = y)
                    m_Children.Add(Of InsCollection(Of PreparedRightColumnDataItem))("RightColumnItems", Function(x) x.RightColumnItems, Sub(x, y) x.RightColumnItems = y)
                End If
                Return m_Children
            End Get
        End Property

        'NOTE:  The xmlOptions.EmptyStringsToNull property is not used to prevent null pointer exceptions in custom code.
        ' Therefore, nullification for empty string members must be done here for serialization to verify actual empty property values.
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Only the two string lines are nulled. The column collections are left alone, so an
            ' empty but created collection may still be written.
            If String.IsNullOrWhiteSpace(m_FirstLine) Then
                m_FirstLine = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LastLine) Then
                m_LastLine = Nothing
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores the lines after writing. A whitespace-only first or last line comes back as
            ' String.Empty.
            If m_FirstLine Is Nothing Then
                m_FirstLine = String.Empty
            End If
            If m_LastLine Is Nothing Then
                m_LastLine = String.Empty
            End If
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Sets a missing FirstLine or LastLine to String.Empty. The collections are not
            ' touched here because their getters already create them when they are Nothing.
            If m_FirstLine Is Nothing Then
                m_FirstLine = String.Empty
            End If
            If m_LastLine Is Nothing Then
                m_LastLine = String.Empty
            End If
        End Sub
    End Class
End Namespace
