Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims
    ''' <summary>
    ''' Stores general (shared) information about a claim exposure.  Exposures are disjoint insureds
    ''' on a claim.  For example, if there were two drivers in a car accident, then there would 
    ''' be two exposures, even though only one claimant is is responsible for the accident (all other 
    ''' drivers are injured or property owners impacted, even if the impacted driver caused an additional
    ''' accident).  
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimExposure"),
        Serializable()>
    <DataTable("connection_company",
               "ClaimExposure",
               "",
               New String() {"claimexposure_id"})>
    Public Class ClaimExposure
        Inherits InsObject

#Region "Protected Members"

        '-------- EXPOSURE KEY  --------


        ''' <summary>The autonumber value associated with the claim</summary>
        <DataField("claimexposure_id")>
        <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)>
        Protected m_ClaimExposureId As Int32

        '-------- EXPOSURE FLAGS --------

        ''' <summary>Does subexposure control the reserves</summary>
        <DataField("subexposure_flag")>
        <DataMember(Name:="SubExposureFlag", EmitDefaultValue:=False)>
        Protected m_SubExposureFlag As Boolean

        ''' <summary>
        ''' Maps to column dscr. Blank text is omitted when serialized and ends as String.Empty on
        ''' both sides through the three handlers below.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

#End Region

#Region "Public Properties"

        '-------- EXPOSURE KEY  --------

        Public Property ClaimExposureId As Int32
            Get
                Return m_ClaimExposureId
            End Get
            Set(ByVal value As Int32)
                ' ClaimExposureId alone is the table key here. ClaimSubExposure and ClaimCoverage
                ' also include claimcontrol_id in theirs.
                SetFieldValue(m_ClaimExposureId, value, "ClaimExposureId")
            End Set
        End Property

        '-------- EXPOSURE FLAGS --------

        ''' <summary>Does subexposure control the reserves</summary>
        Public Property SubExposureFlag As Boolean
            Get
                Return m_SubExposureFlag
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SubExposureFlag, value, "SubExposureFlag")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, Value, "Description")
            End Set
        End Property

#End Region

#Region "Serialization Events"

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            'Empty strings are not serialized
            If String.IsNullOrWhiteSpace(m_Description) Then
                ' Whitespace-only text is cleared as well, so "  " ends as String.Empty once
                ' OnSerialized runs.
                m_Description = Nothing
            End If

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            'Restore nothing strings to empty strings
            If m_Description Is Nothing Then
                ' Undoes OnSerializingMethod so the instance that was sent holds String.Empty, not
                ' Nothing.
                m_Description = String.Empty
            End If

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            'Restore nothing strings to empty strings
            If m_Description Is Nothing Then
                ' The serializer runs no constructors or initializers, so an omitted Description
                ' would otherwise stay Nothing.
                m_Description = String.Empty
            End If

        End Sub

#End Region

    End Class
End Namespace
