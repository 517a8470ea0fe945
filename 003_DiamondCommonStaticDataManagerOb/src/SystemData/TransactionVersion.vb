Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData

    ''' <summary>
    ''' Contains information regarding all of the versions used in a transaction.
    ''' This object is used with the CompanyConfigManageR to find the versions needed to facilitate a transaction.
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TransactionVersion
        Inherits InsObject

        ''' <summary>
        ''' Leaves all four versions Nothing, so every Id property and CompanyId, LobId and StateId
        ''' return 0 until the fields are set by the other constructor or by deserialization.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Instance a TransactionVersion
        ''' </summary>
        ''' <param name="version">The primary version.</param>
        ''' <param name="ratingVersion">The version used for rating.</param>
        ''' <param name="addFormsVersion">The version used for add forms.</param>
        ''' <param name="underwritingVersion">The version used for underwriting.</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal version As Version, ByVal ratingVersion As RatingVersion, ByVal addFormsVersion As AddFormsVersion, ByVal underwritingVersion As UnderwritingVersion)
            ' None of the arguments is checked; any may be Nothing, and the matching Id property
            ' then returns 0. For example, with only ratingVersion given, RatingVersionId is that
            ' version's id while VersionId, CompanyId, LobId and StateId are all 0.
            Me.New()
            m_Version = version
            m_RatingVersion = ratingVersion
            m_AddFormsVersion = addFormsVersion
            m_UnderwritingVersion = underwritingVersion
        End Sub

        ''' <summary>
        ''' The CompanyId of the primary version.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property CompanyId() As Integer
            Get
                ' CompanyId, LobId, StateId and VersionId all come from the primary Version alone;
                ' the rating, add forms and underwriting versions never feed them. 0 stands for no
                ' version, so callers cannot tell a missing Version from an id of 0.
                If Version IsNot Nothing Then
                    Return Version.CompanyId
                Else
                    Return 0
                End If
            End Get
        End Property

        ''' <summary>
        ''' Only the four version fields are data members. The Id and scope properties are read from
        ''' them on each call and are not sent. The serializer writes these fields directly, so the
        ''' read-only properties need no setters.
        ''' </summary>
        <DataMember(Name:="AddFormsVersion")> Private m_AddFormsVersion As AddFormsVersion
        ''' <summary>
        ''' The addForms version to be used for the transaction.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property AddFormsVersion() As AddFormsVersion
            Get
                Return m_AddFormsVersion
            End Get
        End Property

        ''' <summary>
        ''' The add forms versionID.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property AddFormsVersionId() As Integer
            Get
                If AddFormsVersion IsNot Nothing Then
                    Return AddFormsVersion.AddFormsVersionId
                Else
                    Return 0
                End If
            End Get
        End Property

        ''' <summary>
        ''' The lobID of the primary version.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property LobId() As Integer
            Get
                If Version IsNot Nothing Then
                    Return Version.LobId
                Else
                    Return 0
                End If
            End Get
        End Property

        <DataMember(Name:="RatingVersion")> Private m_RatingVersion As RatingVersion
        ''' <summary>
        ''' The rating version.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property RatingVersion() As RatingVersion
            Get
                Return m_RatingVersion
            End Get
        End Property

        ''' <summary>
        ''' The ratingVersionId of the rating version used.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property RatingVersionId() As Integer
            Get
                If RatingVersion IsNot Nothing Then
                    Return RatingVersion.RatingVersionId
                Else
                    Return 0
                End If
            End Get
        End Property

        ''' <summary>
        ''' The state of the primary version.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property StateId() As Integer
            Get
                If Version IsNot Nothing Then
                    Return Version.StateId
                Else
                    Return 0
                End If
            End Get
        End Property

        <DataMember(Name:="UnderwritingVersion")> Private m_UnderwritingVersion As UnderwritingVersion
        ''' <summary>
        ''' The underwriting version used to complete the transaction.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property UnderwritingVersion() As UnderwritingVersion
            Get
                Return m_UnderwritingVersion
            End Get
        End Property

        ''' <summary>
        ''' The Id of the underwriting version being used.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property UnderwritingVersionId() As Integer
            Get
                If UnderwritingVersion IsNot Nothing Then
                    Return UnderwritingVersion.UnderwritingVersionId
                Else
                    Return 0
                End If
            End Get
        End Property

        <DataMember(Name:="Version")> Private m_Version As Version
        ''' <summary>
        ''' The primary versioning information of the transaction.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property Version() As Version
            Get
                Return m_Version
            End Get
        End Property

        ''' <summary>
        ''' The primary versionId of the transaction.
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property VersionId() As Integer
            Get
                If Version IsNot Nothing Then
                    Return Version.VersionId
                Else
                    Return 0
                End If
            End Get
        End Property

    End Class

End Namespace
