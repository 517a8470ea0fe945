' Maps one scheduled farm personal property row to a tracked, serializable object, keyed by
' policy, policy image and property number. It also holds a display number, a package part number
' and a theft flag. Its main coverage, its earthquake coverage and a collection of peak-season
' coverages are child objects rather than columns. Each is created lazily and registered in
' Children under its tracked name. The serialization hooks do no normalization here.
Namespace Objects.Policy
<System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), System.Runtime.Serialization.KnownType(GetType(Coverage))> _
<Attributes.DataTable("Connection_Company", "ScheduledFarmPersonalProperty", "", {"policy_id", "policyimage_num", "scheduledfarmpersonalproperty_num"}), Attributes.DataLoader("Connection_Company", "ScheduledFarmPersonalProperty")> _
Partial Public Class ScheduledPersonalPropertyCoverage
    Inherits InsPolicyDetailTableObject
    Implements Interfaces.IPDetObjWithCoverageWithPeakSeasonAndEQ, Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithDisplayNum

#Region "Private Member Variables"
    ''' <summary>
    ''' Third column of the composite key; ParentUnitNumPropertyName and ParentUnitNumFieldName
    ''' return its member and column names.
    ''' </summary>
    <Runtime.Serialization.DataMember(name:="ScheduledFarmPersonalPropertyNum", EmitDefaultValue:=False)> <Attributes.DataField("scheduledfarmpersonalproperty_num")> _
    Protected m_ScheduledFarmPersonalPropertyNum As IdValue
    ''' <summary>
    ''' Unlike the other fields, this DataMember does not set EmitDefaultValue:=False, so a display
    ''' number of 0 is still written.
    ''' </summary>
    <Attributes.DataField("scheduledfarmpersonalpropertydisplay_num")> <Runtime.Serialization.DataMember(name:="ScheduledFarmPersonalPropertyDisplayNum")>
    Protected m_ScheduledFarmPersonalPropertyDisplayNum As Integer
    <Attributes.DataField("packagepart_num")> <Runtime.Serialization.DataMember(name:="PackagePartNum", EmitDefaultValue:=False)> _
    Protected m_PackagePartNum As Integer
    <Runtime.Serialization.DataMember(name:="includetheft", EmitDefaultValue:=False)> <Attributes.DataField("includetheft")> _
    Protected m_IncludeTheft As Boolean
    ''' <summary>
    ''' Has a DataMember but no DataField, unlike the scalar fields above; it is reached through the
    ''' "Coverage" entry in Children.
    ''' </summary>
    <Runtime.Serialization.DataMember(name:="Coverage", EmitDefaultValue:=False)> _
    Protected m_Coverage As Coverage
    <Runtime.Serialization.DataMember(name:="EarthquakeCoverage", EmitDefaultValue:=False)> _
    Protected m_EarthquakeCoverage As Coverage
#End Region

#Region "PropertiesImpl"
    Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjBase.ParentUnitNumPropertyName
        Return "ScheduledFarmPersonalPropertyNum"
    End Function
    Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjBase.ParentUnitNumFieldName
        Return "scheduledfarmpersonalproperty_num"
    End Function
    Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjBase.SetParentNums
        Throw New NotImplementedException
    End Sub
#End Region

    ''' <summary>
    ''' Lazily creates the IdValue so callers never get Nothing. Changes are tracked as
    ''' "ScheduledFarmPersonalPropertyNum".
    ''' </summary>
    Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_ScheduledFarmPersonalPropertyNum Is Nothing Then m_ScheduledFarmPersonalPropertyNum = New IdValue
            Return m_ScheduledFarmPersonalPropertyNum
        End Get
        Set(value As IdValue)
            SetFieldValue(m_ScheduledFarmPersonalPropertyNum, value, "ScheduledFarmPersonalPropertyNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Implements the display number interface over the display-number column; the tracked name is
    ''' the field's long name, not "DisplayNum".
    ''' </summary>
    Public Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
        Get
            Return m_ScheduledFarmPersonalPropertyDisplayNum
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_ScheduledFarmPersonalPropertyDisplayNum, value, "ScheduledFarmPersonalPropertyDisplayNum", True)
        End Set
    End Property

    Public Property PackagePartNum As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property

    Public Property IncludeTheft As Boolean
        Get
            Return m_IncludeTheft
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_IncludeTheft, value, "IncludeTheft", True)
        End Set
    End Property

    ''' <summary>
    ''' Serves both the peak-season interface and, through inheritance, the
    ''' peak-season-and-earthquake interface the class declares.
    ''' </summary>
    Public Property Coverage As Coverage Implements Interfaces.IPDetObjWithCoverageWithPeakSeason.Coverage
        Get
            If m_Coverage Is Nothing Then
                m_Coverage = New Coverage()
                ' Resets the new default's change state, so merely reading Coverage does not leave
                ' a created object marked as changed.
                m_Coverage.ResetIsChanged()
            End If
            Return m_Coverage
        End Get
        Set(value As Coverage)
            SetFieldValue(Of Coverage)(m_Coverage, value, "Coverage", False)
        End Set
    End Property

    ''' <summary>
    ''' Reads through the lazy Coverage getter, so the first read creates a default Coverage and
    ''' returns its code id. Return Nothing on an Integer yields 0.
    ''' </summary>
    Public ReadOnly Property CoverageCodeId As Integer Implements Interfaces.IPDetObjWithCoverage.CoverageCodeId
        Get
            If Coverage IsNot Nothing Then Return Coverage.CoverageCodeId
            Return Nothing
        End Get
    End Property

    Public Property EarthquakeCoverage As Coverage Implements Interfaces.IPDetObjWithCoverageWithPeakSeasonAndEQ.EarthquakeCoverage
        Get
            ' Same lazy create-then-reset pattern as Coverage, kept separate so earthquake terms
            ' never share an instance with the main coverage.
            If m_EarthquakeCoverage Is Nothing Then
                m_EarthquakeCoverage = New Coverage()
                m_EarthquakeCoverage.ResetIsChanged()
            End If
            Return m_EarthquakeCoverage
        End Get
        Set(value As Coverage)
            SetFieldValue(Of Coverage)(m_EarthquakeCoverage, value, "EarthquakeCoverage", False)
        End Set
    End Property

    ''' <summary>
    ''' The tracked name and the Children key are the singular PeakSeasonCoverage, unlike this
    ''' property's name.
    ''' </summary>
    Property PeakSeasonCoverages As InsCollection(Of Coverage) Implements Interfaces.IPDetObjWithCoverageWithPeakSeasonAndEQ.PeakSeasonCoverages
        Get
            ' Created empty on first read, so the Children entry and callers never see Nothing.
            If m_PeakSeasonCoverage Is Nothing Then m_PeakSeasonCoverage = New InsCollection(Of Coverage)
            Return m_PeakSeasonCoverage
        End Get
        Set(value As InsCollection(Of Coverage))
            SetFieldValue(Of InsCollection(Of Coverage))(m_PeakSeasonCoverage, value, "PeakSeasonCoverage", False)
        End Set
    End Property

    ''' <summary>
    ''' Cached registry extending the base class's children with the two single coverages and the
    ''' peak-season collection. Each key matches the name its property setter tracks.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of ScheduledPersonalPropertyCoverage)(MyBase.Children)
                m_Children.Add("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
                m_Children.Add("EarthquakeCoverage", Function(x) x.EarthquakeCoverage, Sub(x, y) x.EarthquakeCoverage = y)
                m_Children.Add("PeakSeasonCoverage", Function(x) x.PeakSeasonCoverages, Sub(x, y) x.PeakSeasonCoverages = y)
            End If
            Return m_Children
        End Get
    End Property
    ''' <summary>
    ''' Not serialized, so it is Nothing after deserialization and is rebuilt on the next Children
    ''' read.
    ''' </summary>
    <System.NonSerialized> Private m_Children As Children(Of ScheduledPersonalPropertyCoverage)
    ''' <summary>
    ''' Serialized under the plural name, while the field, the tracked name and the Children key use
    ''' the singular.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="PeakSeasonCoverages", EmitDefaultValue:=False)>
    Protected m_PeakSeasonCoverage As InsCollection(Of Coverage)

    ''' <summary>
    ''' These hooks do nothing; there are no string or date fields here to get the blank-to-Nothing
    ''' swap that ScheduledItem applies.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
    End Sub

    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
    End Sub

    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
    End Sub

End Class
End Namespace
