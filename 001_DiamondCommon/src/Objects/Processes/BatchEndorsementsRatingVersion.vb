' Holds one batch-endorsement rating version row: three integer ids, three strings and four
' InsDateTime dates, each mapped to a column through DataField and to a contract member through
' DataMember. Every property setter routes through SetFieldValue, so assignments go through the
' base class instead of writing the field directly. Three serialization callbacks share the string
' and date fields: blank values are cleared before writing, put back right after writing, and
' refilled after reading, so code holding the object keeps seeing empty strings rather than
' Nothing. The three callbacks must stay in step whenever a string or date field is added.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Interfaces


Namespace Objects.Processes


    ''' <summary>
    ''' Carries both Serializable and DataContract, and the OnSerializing, OnSerialized and
    ''' OnDeserialized callbacks below run for both serializer kinds.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BatchEndorsementsRatingVersion
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue False, an id of 0 is left out of the written data and reads back
        ''' as the Integer default, 0.
        ''' </summary>
        <DataField("companystatelob_id")>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer

        <DataField("version_id")>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        <DataField("ratingversion_id")>
        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)>
        Private m_RatingVersionId As Integer

        ''' <summary>
        ''' The String.Empty initializer only applies to objects built with New. Data-contract
        ''' deserialization does not run field initializers, so a member missing from the input
        ''' leaves this field Nothing until OnDeserializedMethod replaces it.
        ''' </summary>
        <DataField("rate_assemblyname")>
        <DataMember(Name:="RateAssemblyName", EmitDefaultValue:=False)>
        Protected m_RateAssemblyName As String = String.Empty

        <DataField("ratingxmlfilename")>
        <DataMember(Name:="RatingXMLFileName", EmitDefaultValue:=False)>
        Protected m_RatingXMLFileName As String = String.Empty

        <DataField("rvname")>
        <DataMember(Name:="RVName", EmitDefaultValue:=False)>
        Protected m_RVName As String = String.Empty

        ''' <summary>
        ''' The date fields have no initializer, and the callbacks call IsEmpty, IsNothing,
        ''' SetToNothing and SetToEmpty on them without a null check.
        ''' </summary>
        <DataField("end_date")>
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Protected m_EndDate As InsDateTime

        <DataField("ren_eff_date")>
        <DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)>
        Protected m_RenewalEffectiveDate As InsDateTime

        <DataField("ren_exp_date")>
        <DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
        Protected m_RenewalExpirationDate As InsDateTime

        <DataField("start_date")>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Protected m_StartDate As InsDateTime

        ''' <summary>
        ''' Each property follows the same pattern: the getter returns the backing field and the
        ''' setter passes NameOf of the property to SetFieldValue. A renamed property therefore
        ''' keeps a matching name string.
        ''' </summary>
        Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get

            Set(value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, NameOf(CompanyStateLobId), True)
            End Set
        End Property

        Property VersionId As Integer
            Get
                Return m_VersionId
            End Get

            Set(value As Integer)
                SetFieldValue(m_VersionId, value, NameOf(VersionId), True)
            End Set
        End Property

        Property RatingVersionId As Integer
            Get
                Return m_RatingVersionId
            End Get

            Set(value As Integer)
                SetFieldValue(m_RatingVersionId, value, NameOf(RatingVersionId), True)
            End Set
        End Property

        Property RateAssemblyName As String
            Get
                Return m_RateAssemblyName
            End Get

            Set(value As String)
                SetFieldValue(m_RateAssemblyName, value, NameOf(RateAssemblyName), True)
            End Set
        End Property

        Property RatingXMLFileName As String
            Get
                Return m_RatingXMLFileName
            End Get

            Set(value As String)
                SetFieldValue(m_RatingXMLFileName, value, NameOf(RatingXMLFileName), True)
            End Set
        End Property

        Property RVName As String
            Get
                Return m_RVName
            End Get

            Set(value As String)
                SetFieldValue(m_RVName, value, NameOf(RVName), True)
            End Set
        End Property

        Property EndDate As InsDateTime
            Get
                Return m_EndDate
            End Get

            Set(value As InsDateTime)
                SetFieldValue(m_EndDate, value, NameOf(EndDate), True)
            End Set
        End Property

        Property RenewalEffectiveDate As InsDateTime
            Get
                Return m_RenewalEffectiveDate
            End Get

            Set(value As InsDateTime)
                SetFieldValue(m_RenewalEffectiveDate, value, NameOf(RenewalEffectiveDate), True)
            End Set
        End Property

        Property RenewalExpirationDate As InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get

            Set(value As InsDateTime)
                SetFieldValue(m_RenewalExpirationDate, value, NameOf(RenewalExpirationDate), True)
            End Set
        End Property

        Property StartDate As InsDateTime
            Get
                Return m_StartDate
            End Get

            Set(value As InsDateTime)
                SetFieldValue(m_StartDate, value, NameOf(StartDate), True)
            End Set
        End Property

#Region "Serialization"

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Sets NULL values when the property is an empty string but the empty string is not desired.</remarks>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' Whitespace-only strings become Nothing so that EmitDefaultValue False leaves them
            ' out of the output. For example, an RVName of three spaces is written as no member,
            ' and OnSerializedMethod then turns it into an empty string. The original whitespace
            ' is therefore lost on the live object.
            If String.IsNullOrWhiteSpace(m_RateAssemblyName) Then m_RateAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_RatingXMLFileName) Then m_RatingXMLFileName = Nothing
            If String.IsNullOrWhiteSpace(m_RVName) Then m_RVName = Nothing

            ' Empty dates are switched to the nothing state before writing, the counterpart of the
            ' string handling above.
            If m_EndDate.IsEmpty Then m_EndDate.SetToNothing()
            If m_RenewalEffectiveDate.IsEmpty Then m_RenewalEffectiveDate.SetToNothing()
            If m_RenewalExpirationDate.IsEmpty Then m_RenewalExpirationDate.SetToNothing()
            If m_StartDate.IsEmpty Then m_StartDate.SetToNothing()
        End Sub

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' Runs after writing. Strings cleared by OnSerializingMethod go back to String.Empty,
            ' so serializing the object does not leave Nothing in fields the rest of the code
            ' reads as strings.
            If m_RateAssemblyName Is Nothing Then m_RateAssemblyName = String.Empty
            If m_RatingXMLFileName Is Nothing Then m_RatingXMLFileName = String.Empty
            If m_RVName Is Nothing Then m_RVName = String.Empty

            ' Reverses the SetToNothing step for dates, so an empty date is empty again once
            ' writing ends.
            If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
            If m_RenewalEffectiveDate.IsNothing Then m_RenewalEffectiveDate.SetToEmpty()
            If m_RenewalExpirationDate.IsNothing Then m_RenewalExpirationDate.SetToEmpty()
            If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()

        End Sub

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' After reading, any string member that was absent or null is Nothing, and is replaced
            ' with String.Empty to match a freshly constructed object.
            If m_RateAssemblyName Is Nothing Then m_RateAssemblyName = String.Empty
            If m_RatingXMLFileName Is Nothing Then m_RatingXMLFileName = String.Empty
            If m_RVName Is Nothing Then m_RVName = String.Empty

            ' Dates read back in the nothing state are set to empty, matching what
            ' OnSerializedMethod leaves on the sender's side.
            If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
            If m_RenewalEffectiveDate.IsNothing Then m_RenewalEffectiveDate.SetToEmpty()
            If m_RenewalExpirationDate.IsNothing Then m_RenewalExpirationDate.SetToEmpty()
            If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()

        End Sub

#End Region

    End Class
End Namespace
