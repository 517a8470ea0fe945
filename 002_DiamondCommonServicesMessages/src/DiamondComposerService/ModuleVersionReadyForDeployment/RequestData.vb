' Describes a module version being marked ready for deployment. It carries ids for customer,
' module, module version, target product type version, disposition, state, company, line of
' business and revision, plus a description and a user id. It also holds paired Marked and
' UnMarked sets of rules, web versions, rating versions, form versions, customer versions and
' static-data tables. Each list and collection getter creates an empty instance on first read, but
' the two DataTable properties return Nothing until set. Every member uses EmitDefaultValue False,
' so zero ids and Nothing references are left out of the message.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web
Imports Diamond.Common.Composer.Objects.Form
Imports Diamond.Common.Composer.Objects.Rating
Imports Diamond.Common.Composer.Objects
Imports Ralrolor.RuleEngine.Common.Objects.RuleData

Namespace DiamondComposerService.ModuleVersionReadyForDeployment
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' CustomerId, ModuleId and DispositionID are Short and hold at most 32767, while the
        ''' remaining ids are Integer.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
        <DataMember(Name:="ModuleVersionId", EmitDefaultValue:=False)> Private m_ModuleVersionId As Integer
        <DataMember(Name:="ModuleVersionNum", EmitDefaultValue:=False)> Private m_ModuleVersionNum As Integer
        ''' <summary>
        ''' Unlike the rating-version request, no constructor presets this or DispositionID to -1.
        ''' Both are omitted when 0, so an unset value arrives as 0.
        ''' </summary>
        <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> Private m_TargetProductTypeVersionId As Integer
        <DataMember(Name:="ModuleId", EmitDefaultValue:=False)> Private m_ModuleId As Short
        <DataMember(Name:="DispositionID", EmitDefaultValue:=False)> Private m_DispositionID As Short
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Integer
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Private m_LobId As Integer
        <DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> Private m_RevisionNum As Integer
        ''' <summary>
        ''' Only Nothing is omitted here. An empty string is not the default and is still written to
        ''' the message.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String
        ''' <summary>
        ''' Each Marked member pairs with an UnMarked member of the same type further down. The two
        ''' rule lists are List(Of RuleVersion) from the rule engine library, and the other pairs
        ''' are InsCollection.
        ''' </summary>
        <DataMember(Name:="MarkedRules", EmitDefaultValue:=False)> Private m_MarkedRules As List(Of RuleVersion)
        <DataMember(Name:="MarkedWebVersions", EmitDefaultValue:=False)> Private m_MarkedWebVersions As InsCollection(Of WebVersion)
        <DataMember(Name:="MarkedRatingVersions", EmitDefaultValue:=False)> Private m_MarkedRatingVersions As InsCollection(Of RatingVersion)
        <DataMember(Name:="MarkedFormVersions", EmitDefaultValue:=False)> Private m_MarkedFormVersions As InsCollection(Of FormVersion)
        <DataMember(Name:="MarkedVersions", EmitDefaultValue:=False)> Private m_MarkedVersions As InsCollection(Of CustomerVersion)
        ''' <summary>
        ''' The static-data tables have no lazy getter, so unlike the collections they can be read
        ''' as Nothing.
        ''' </summary>
        <DataMember(Name:="MarkedStaticData", EmitDefaultValue:=False)> Private m_MarkedStaticData As DataTable
        <DataMember(Name:="UnMarkedRules", EmitDefaultValue:=False)> Private m_UnMarkedRules As List(Of RuleVersion)
        <DataMember(Name:="UnMarkedWebVersions", EmitDefaultValue:=False)> Private m_UnMarkedWebVersions As InsCollection(Of WebVersion)
        <DataMember(Name:="UnMarkedRatingVersions", EmitDefaultValue:=False)> Private m_UnMarkedRatingVersions As InsCollection(Of RatingVersion)
        <DataMember(Name:="UnMarkedFormVersions", EmitDefaultValue:=False)> Private m_UnMarkedFormVersions As InsCollection(Of FormVersion)
        <DataMember(Name:="UnMarkedVersions", EmitDefaultValue:=False)> Private m_UnMarkedVersions As InsCollection(Of CustomerVersion)
        ''' <summary>
        ''' No DataMember here sets Order, so the serializer writes members alphabetically after
        ''' those of the base class. Moving this declaration therefore does not change the message
        ''' layout.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
        <DataMember(Name:="UnMarkedStaticData", EmitDefaultValue:=False)> Private m_UnMarkedStaticData As DataTable

        Public Property CustomerId As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property ModuleVersionId As Integer
            Get
                Return m_ModuleVersionId
            End Get
            Set(ByVal value As Integer)
                m_ModuleVersionId = value
            End Set
        End Property

        Public Property ModuleVersionNum As Integer
            Get
                Return m_ModuleVersionNum
            End Get
            Set(ByVal value As Integer)
                m_ModuleVersionNum = value
            End Set
        End Property

        Public Property TargetProductTypeVersionId As Integer
            Get
                Return m_TargetProductTypeVersionId
            End Get
            Set(ByVal value As Integer)
                m_TargetProductTypeVersionId = value
            End Set
        End Property

        Public Property ModuleId As Short
            Get
                Return m_ModuleId
            End Get
            Set(ByVal value As Short)
                m_ModuleId = value
            End Set
        End Property

        Public Property DispositionID As Short
            Get
                Return m_DispositionID
            End Get
            Set(ByVal value As Short)
                m_DispositionID = value
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        Public Property RevisionNum As Integer
            Get
                Return m_RevisionNum
            End Get
            Set(ByVal value As Integer)
                m_RevisionNum = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        ''' <summary>
        ''' The first read replaces Nothing with an empty list, so callers can Add without a null
        ''' check. The serializer reads the field itself, so a list that was never read is omitted,
        ''' while one read but left empty is sent empty.
        ''' </summary>
        Public Property MarkedRules As List(Of RuleVersion)
            Get
                If m_MarkedRules Is Nothing Then
                    m_MarkedRules = New List(Of RuleVersion)()
                End If
                Return m_MarkedRules
            End Get
            Set(ByVal value As List(Of RuleVersion))
                m_MarkedRules = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same lazy pattern as MarkedRules. Assigning Nothing through the setter lasts
        ''' only until the next get.
        ''' </summary>
        Public Property MarkedWebVersions As InsCollection(Of WebVersion)
            Get
                If m_MarkedWebVersions Is Nothing Then
                    m_MarkedWebVersions = New InsCollection(Of WebVersion)()
                End If
                Return m_MarkedWebVersions
            End Get
            Set(ByVal value As InsCollection(Of WebVersion))
                m_MarkedWebVersions = value
            End Set
        End Property

        Public Property MarkedRatingVersions As InsCollection(Of RatingVersion)
            Get
                If m_MarkedRatingVersions Is Nothing Then
                    m_MarkedRatingVersions = New InsCollection(Of RatingVersion)()
                End If
                Return m_MarkedRatingVersions
            End Get
            Set(ByVal value As InsCollection(Of RatingVersion))
                m_MarkedRatingVersions = value
            End Set
        End Property

        Public Property MarkedFormVersions As InsCollection(Of FormVersion)
            Get
                If m_MarkedFormVersions Is Nothing Then
                    m_MarkedFormVersions = New InsCollection(Of FormVersion)()
                End If
                Return m_MarkedFormVersions
            End Get
            Set(ByVal value As InsCollection(Of FormVersion))
                m_MarkedFormVersions = value
            End Set
        End Property

        ''' <summary>
        ''' The customer-version collection is created on demand like the other Marked collections.
        ''' </summary>
        Public Property MarkedVersions As InsCollection(Of CustomerVersion)
            Get
                If m_MarkedVersions Is Nothing Then
                    m_MarkedVersions = New InsCollection(Of CustomerVersion)()
                End If
                Return m_MarkedVersions
            End Get
            Set(ByVal value As InsCollection(Of CustomerVersion))
                m_MarkedVersions = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the field as it stands, which may be Nothing, so callers must check before using
        ''' it.
        ''' </summary>
        Public Property MarkedStaticData As DataTable
            Get
                Return m_MarkedStaticData
            End Get
            Set(ByVal value As DataTable)
                m_MarkedStaticData = value
            End Set
        End Property

        ''' <summary>
        ''' Mirrors MarkedRules, including the lazy creation of an empty list on first read.
        ''' </summary>
        Public Property UnMarkedRules As List(Of RuleVersion)
            Get
                If m_UnMarkedRules Is Nothing Then
                    m_UnMarkedRules = New List(Of RuleVersion)()
                End If
                Return m_UnMarkedRules
            End Get
            Set(ByVal value As List(Of RuleVersion))
                m_UnMarkedRules = value
            End Set
        End Property

        Public Property UnMarkedWebVersions As InsCollection(Of WebVersion)
            Get
                If m_UnMarkedWebVersions Is Nothing Then
                    m_UnMarkedWebVersions = New InsCollection(Of WebVersion)()
                End If
                Return m_UnMarkedWebVersions
            End Get
            Set(ByVal value As InsCollection(Of WebVersion))
                m_UnMarkedWebVersions = value
            End Set
        End Property

        Public Property UnMarkedRatingVersions As InsCollection(Of RatingVersion)
            Get
                If m_UnMarkedRatingVersions Is Nothing Then
                    m_UnMarkedRatingVersions = New InsCollection(Of RatingVersion)()
                End If
                Return m_UnMarkedRatingVersions
            End Get
            Set(ByVal value As InsCollection(Of RatingVersion))
                m_UnMarkedRatingVersions = value
            End Set
        End Property

        Public Property UnMarkedFormVersions As InsCollection(Of FormVersion)
            Get
                If m_UnMarkedFormVersions Is Nothing Then
                    m_UnMarkedFormVersions = New InsCollection(Of FormVersion)()
                End If
                Return m_UnMarkedFormVersions
            End Get
            Set(ByVal value As InsCollection(Of FormVersion))
                m_UnMarkedFormVersions = value
            End Set
        End Property

        Public Property UnMarkedVersions As InsCollection(Of CustomerVersion)
            Get
                If m_UnMarkedVersions Is Nothing Then
                    m_UnMarkedVersions = New InsCollection(Of CustomerVersion)()
                End If
                Return m_UnMarkedVersions
            End Get
            Set(ByVal value As InsCollection(Of CustomerVersion))
                m_UnMarkedVersions = value
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                m_UsersId = value
            End Set
        End Property

        ''' <summary>
        ''' Like MarkedStaticData, this table is never created on demand and may be Nothing.
        ''' </summary>
        Public Property UnMarkedStaticData As DataTable
            Get
                Return m_UnMarkedStaticData
            End Get
            Set(ByVal value As DataTable)
                m_UnMarkedStaticData = value
            End Set
        End Property
    End Class
End Namespace
