' Holds one policy record of a third-party report as flat strings plus two InsDateTime dates, each
' exposed through a property whose setter goes through SetFieldValue. Three serialization
' callbacks keep a shared rule around each write and read: in memory an unset string is
' String.Empty and an unset date is in its empty state, while on the wire those become Nothing so
' that EmitDefaultValue:=False leaves them out. OnSerializing converts to Nothing, OnSerialized
' converts back once the write is done, and OnDeserialized fills in whatever the payload left out.
' IsEmpty reports whether every field is still unset.
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine

Namespace Objects.ThirdParty
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PolicyInformation
        Inherits InsObject
        ''' <summary>
        ''' The string fields start as String.Empty, so a new instance never exposes Nothing through
        ''' its getters. The only time a string holds Nothing is the window between OnSerializing
        ''' and OnSerialized.
        ''' </summary>
        <DataMember(Name:="Classification", EmitDefaultValue:=False)> _
        Private m_Classification As String = String.Empty
        <DataMember(Name:="UnitNumber", EmitDefaultValue:=False)> _
        Private m_UnitNumber As String = String.Empty
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Private m_PolicyNumber As String = String.Empty
        <DataMember(Name:="GroupUsageIndicator", EmitDefaultValue:=False)> _
        Private m_GroupUsageIndicator As String = String.Empty
        <DataMember(Name:="PolicyType", EmitDefaultValue:=False)> _
        Private m_PolicyType As String = String.Empty
        <DataMember(Name:="PolicyEffectiveDateFrom", EmitDefaultValue:=False)> _
        Private m_PolicyEffectiveDateFrom As InsDateTime
        <DataMember(Name:="PolicyEffectiveDateTo", EmitDefaultValue:=False)> _
        Private m_PolicyEffectiveDateTo As InsDateTime
        <DataMember(Name:="IssuingCompanyName", EmitDefaultValue:=False)> _
        Private m_IssuingCompanyName As String = String.Empty
        <DataMember(Name:="PolicyVendorOverride", EmitDefaultValue:=False)> _
        Private m_PolicyVendorOverride As String = String.Empty
        <DataMember(Name:="PolicyTypeDescription", EmitDefaultValue:=False)> _
        Private m_PolicyTypeDescription As String = String.Empty
        <DataMember(Name:="PolicyRatingState", EmitDefaultValue:=False)> _
        Private m_PolicyRatingState As String = String.Empty

        ''' <summary>
        ''' Shadows hides the base IsEmpty by name only, so a caller holding an InsObject reference
        ''' reaches the base version, not this one. The chain returns False at the first field that
        ''' holds a value and True only when all eleven are unset. Example: PolicyNumber = "P1" with
        ''' everything else blank returns False at the third branch. The test here is IsNullOrEmpty,
        ''' so a value of " " counts as not empty, even though OnSerializing treats that same value
        ''' as blank and drops it.
        ''' </summary>
        Public Shadows Function IsEmpty() As Boolean
            If Not String.IsNullOrEmpty(m_Classification) Then
                Return False
            ElseIf Not String.IsNullOrEmpty(m_UnitNumber) Then
                Return False
            ElseIf Not String.IsNullOrEmpty(m_PolicyNumber) Then
                Return False
            ElseIf Not String.IsNullOrEmpty(m_GroupUsageIndicator) Then
                Return False
            ElseIf Not String.IsNullOrEmpty(m_PolicyType) Then
                Return False
            ElseIf Not m_PolicyEffectiveDateFrom.IsEmpty() Then
                Return False
            ElseIf Not m_PolicyEffectiveDateTo.IsEmpty() Then
                Return False
            ElseIf Not String.IsNullOrEmpty(m_IssuingCompanyName) Then
                Return False
            ElseIf Not String.IsNullOrEmpty(m_PolicyVendorOverride) Then
                Return False
            ElseIf Not String.IsNullOrEmpty(m_PolicyTypeDescription) Then
                Return False
            ElseIf Not String.IsNullOrEmpty(m_PolicyRatingState) Then
                Return False
            Else
                Return True
            End If
        End Function

        ''' <summary>
        ''' Each getter returns its field directly, with no lazy creation. Each setter passes the
        ''' field by reference to SetFieldValue along with the same name used in the DataMember
        ''' attribute and True; the scalar properties of this class all follow that one pattern.
        ''' </summary>
        Public Property Classification As String
            Get
                Return m_Classification
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Classification, Value, "Classification", True)
            End Set
        End Property
        Public Property UnitNumber As String
            Get
                Return m_UnitNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_UnitNumber, Value, "UnitNumber", True)
            End Set
        End Property
        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property
        Public Property GroupUsageIndicator As String
            Get
                Return m_GroupUsageIndicator
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_GroupUsageIndicator, Value, "GroupUsageIndicator", True)
            End Set
        End Property
        Public Property PolicyType As String
            Get
                Return m_PolicyType
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyType, Value, "PolicyType", True)
            End Set
        End Property
        Public Property PolicyEffectiveDateFrom As InsDateTime
            Get
                Return m_PolicyEffectiveDateFrom
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_PolicyEffectiveDateFrom, Value, "PolicyEffectiveDateFrom", True)
            End Set
        End Property
        Public Property PolicyEffectiveDateTo As InsDateTime
            Get
                Return m_PolicyEffectiveDateTo
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_PolicyEffectiveDateTo, Value, "PolicyEffectiveDateTo", True)
            End Set
        End Property
        Public Property IssuingCompanyName As String
            Get
                Return m_IssuingCompanyName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_IssuingCompanyName, Value, "IssuingCompanyName", True)
            End Set
        End Property
        Public Property PolicyVendorOverride As String
            Get
                Return m_PolicyVendorOverride
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyVendorOverride, Value, "PolicyVendorOverride", True)
            End Set
        End Property
        Public Property PolicyTypeDescription As String
            Get
                Return m_PolicyTypeDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyTypeDescription, Value, "PolicyTypeDescription", True)
            End Set
        End Property
        Public Property PolicyRatingState As String
            Get
                Return m_PolicyRatingState
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyRatingState, Value, "PolicyRatingState", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the serializer reads the fields. Any string that is Nothing, empty or
        ''' whitespace only is set to Nothing so that EmitDefaultValue:=False omits its element.
        ''' Example: m_UnitNumber = "   " is not written at all, and after OnSerialized it comes
        ''' back as String.Empty rather than "   ". Serializing therefore also erases
        ''' whitespace-only values on the live object.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Classification) Then
                m_Classification = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_UnitNumber) Then
                m_UnitNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_GroupUsageIndicator) Then
                m_GroupUsageIndicator = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyType) Then
                m_PolicyType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_IssuingCompanyName) Then
                m_IssuingCompanyName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyVendorOverride) Then
                m_PolicyVendorOverride = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyTypeDescription) Then
                m_PolicyTypeDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyRatingState) Then
                m_PolicyRatingState = Nothing
            End If
            ' Empty dates are moved to their Nothing state through SetToNothing, the date
            ' counterpart of the string handling above. OnSerialized and OnDeserialized reverse
            ' this with IsNothing and SetToEmpty.
            If m_PolicyEffectiveDateFrom.IsEmpty() Then
                m_PolicyEffectiveDateFrom.SetToNothing()
            End If
            If m_PolicyEffectiveDateTo.IsEmpty() Then
                m_PolicyEffectiveDateTo.SetToNothing()
            End If
        End Sub


        ''' <summary>
        ''' Runs after the write finishes and undoes OnSerializing. Every string left as Nothing
        ''' goes back to String.Empty, and every date in its Nothing state goes back to empty, so
        ''' code that reads this object after it has been serialized still sees the in-memory rule.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Classification Is Nothing Then
                m_Classification = String.Empty
            End If
            If m_UnitNumber Is Nothing Then
                m_UnitNumber = String.Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            If m_GroupUsageIndicator Is Nothing Then
                m_GroupUsageIndicator = String.Empty
            End If
            If m_PolicyType Is Nothing Then
                m_PolicyType = String.Empty
            End If
            If m_IssuingCompanyName Is Nothing Then
                m_IssuingCompanyName = String.Empty
            End If
            If m_PolicyVendorOverride Is Nothing Then
                m_PolicyVendorOverride = String.Empty
            End If
            If m_PolicyTypeDescription Is Nothing Then
                m_PolicyTypeDescription = String.Empty
            End If
            If m_PolicyRatingState Is Nothing Then
                m_PolicyRatingState = String.Empty
            End If
            If m_PolicyEffectiveDateFrom.IsNothing() Then
                m_PolicyEffectiveDateFrom.SetToEmpty()
            End If
            If m_PolicyEffectiveDateTo.IsNothing() Then
                m_PolicyEffectiveDateTo.SetToEmpty()
            End If
        End Sub


        ''' <summary>
        ''' A member missing from the payload is never assigned, and field initializers do not run
        ''' when DataContractSerializer creates the instance, so omitted strings arrive as Nothing.
        ''' This applies the same normalization as OnSerialized so that a deserialized object
        ''' matches a newly constructed one.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Classification Is Nothing Then
                m_Classification = String.Empty
            End If
            If m_UnitNumber Is Nothing Then
                m_UnitNumber = String.Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            If m_GroupUsageIndicator Is Nothing Then
                m_GroupUsageIndicator = String.Empty
            End If
            If m_PolicyType Is Nothing Then
                m_PolicyType = String.Empty
            End If
            If m_IssuingCompanyName Is Nothing Then
                m_IssuingCompanyName = String.Empty
            End If
            If m_PolicyVendorOverride Is Nothing Then
                m_PolicyVendorOverride = String.Empty
            End If
            If m_PolicyTypeDescription Is Nothing Then
                m_PolicyTypeDescription = String.Empty
            End If
            If m_PolicyRatingState Is Nothing Then
                m_PolicyRatingState = String.Empty
            End If
            If m_PolicyEffectiveDateFrom.IsNothing() Then
                m_PolicyEffectiveDateFrom.SetToEmpty()
            End If
            If m_PolicyEffectiveDateTo.IsNothing() Then
                m_PolicyEffectiveDateTo.SetToEmpty()
            End If
        End Sub


    End Class

End Namespace
