' Maps one acreage row of a policy location onto a serializable object. The row holds a section,
' township and range description, an acreage figure, a county and several type codes. Each field
' carries both a database column name and a data contract member name. Every setter routes through
' the inherited SetFieldValue with the member name, and the unit-number interface members point
' generic parent and child code at the acreage number. Three serialization callbacks work together
' on the text fields: blanks become Nothing just before writing, so they are omitted, and they
' become empty strings again after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("connection_company", "LocationAcreage")>
    <DataTable("connection_company", "LocationAcreage", "",
        New String() {"policy_id", "policyimage_num", "location_num", "locationacreage_num"})>
    Public Class InsAcreage
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum

        ''' <summary>
        ''' Each DataMember here has EmitDefaultValue set to False. Zero numbers and Nothing
        ''' references are therefore left out of serialized output, and they come back as 0 or
        ''' Nothing when the output is read.
        ''' </summary>
        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Protected m_LocationNum As Integer

        ''' <summary>
        ''' This is the row key within the location. It is exposed through the UnitNum property,
        ''' although SetFieldValue and ParentUnitNumPropertyName both use the name AcreageNum for
        ''' it.
        ''' </summary>
        <DataField("locationacreage_num")>
        <DataMember(Name:="AcreageNum", EmitDefaultValue:=False)>
        Protected m_AcreageNum As IdValue

        <DataField("locationacreage_display_num")>
        <DataMember(Name:="AcreageDisplayNum", EmitDefaultValue:=False)>
        Protected m_AcreageDisplayNum As Integer

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' The text fields start as String.Empty, and the serialization callbacks keep them from
        ''' being Nothing in memory.
        ''' </summary>
        <DataField("acreagesection")>
        <DataMember(Name:="Section", EmitDefaultValue:=False)>
        Protected m_Section As String = String.Empty

        <DataField("townshipno")>
        <DataMember(Name:="TownshipNumber", EmitDefaultValue:=False)>
        Protected m_TownshipNumber As String = String.Empty

        <DataField("range")>
        <DataMember(Name:="Range", EmitDefaultValue:=False)>
        Protected m_Range As String = String.Empty

        <DataField("acreage")>
        <DataMember(Name:="Acreage", EmitDefaultValue:=False)>
        Protected m_Acreage As Integer

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        <DataField("locationacreagetype_id")>
        <DataMember(Name:="LocationAcreageTypeId", EmitDefaultValue:=False)>
        Protected m_LocationAcreageTypeId As Integer

        <DataField("townshipcodetype_id")>
        <DataMember(Name:="TownshipCodeTypeId", EmitDefaultValue:=False)>
        Protected m_TownshipCodeTypeId As Integer

        <DataField("township_code")>
        <DataMember(Name:="Twp", EmitDefaultValue:=False)>
        Protected m_Twp As String = String.Empty

        <DataField("county")>
        <DataMember(Name:="County", EmitDefaultValue:=False)>
        Protected m_County As String = String.Empty

        <DataField("state_id")>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        <DataField("zone")>
        <DataMember(Name:="Zone", EmitDefaultValue:=False)>
        Protected m_Zone As Short

        <DataField("farmedbytype_id")>
        <DataMember(Name:="FarmedByTypeId", EmitDefaultValue:=False)>
        Protected m_FarmedByTypeId As Short

        ''' <summary>
        ''' Unlike the other fields, this one is Private, so derived classes can reach it only
        ''' through LocationAcreageCountyTypeId.
        ''' </summary>
        <DataField("locationacreagecountytype_id")>
        <DataMember(Name:="LocationAcreageCountyTypeId", EmitDefaultValue:=False)>
        Private m_LocationAcreageCountyTypeId As Integer

        ''' <summary>
        ''' Returns the name under which UnitNum reports changes to SetFieldValue. It pairs with
        ''' ParentUnitNumFieldName, whose column locationacreage_num is the DataField of
        ''' m_AcreageNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
            Return "AcreageNum"
        End Function


        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
            Return "locationacreage_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' LocationNum, UnitNum, DisplayNum, Section, TownshipNumber, Range, Acreage and
        ''' Description are Overridable. The package numbers and the type, code, county, state and
        ''' zone properties are not.
        ''' </summary>
        Public Overridable Property LocationNum() As Integer
            Get
                Return m_LocationNum
            End Get
            Set(Value As Integer)
                SetFieldValue(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        Public Overridable Property UnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.UnitNum
            Get
                ' Lazily creates an empty IdValue so that callers never receive Nothing. The
                ' assignment bypasses SetFieldValue, and once the value exists it is no longer the
                ' default, so it is serialized.
                If m_AcreageNum Is Nothing Then
                    m_AcreageNum = New IdValue()
                End If
                Return m_AcreageNum
            End Get
            Set(Value As IdValue)
                SetFieldValue(m_AcreageNum, Value, "AcreageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' DisplayNum is stored apart from UnitNum, in the locationacreage_display_num column.
        ''' </summary>
        Public Overridable Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_AcreageDisplayNum
            End Get
            Set(Value As Integer)
                SetFieldValue(m_AcreageDisplayNum, Value, "AcreageDisplayNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' This follows the same lazy pattern as UnitNum, so reading PackageUnitNum makes
                ' it a serialized member.
                If (m_PackageUnitNum Is Nothing) Then
                    m_PackageUnitNum = New IdValue()
                End If
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        Public Overridable Property Section() As String
            Get
                Return m_Section
            End Get
            Set(Value As String)
                ' The setter does not itself check for Nothing or blank text. Such values are
                ' normalised only when the object is serialized or deserialized.
                SetFieldValue(m_Section, Value, "Section", True)
            End Set
        End Property

        Public Overridable Property TownshipNumber() As String
            Get
                Return m_TownshipNumber
            End Get
            Set(Value As String)
                SetFieldValue(m_TownshipNumber, Value, "TownshipNumber", True)
            End Set
        End Property

        Public Overridable Property Range() As String
            Get
                Return m_Range
            End Get
            Set(Value As String)
                SetFieldValue(m_Range, Value, "Range", True)
            End Set
        End Property

        Public Overridable Property Acreage() As Integer
            Get
                Return m_Acreage
            End Get
            Set(Value As Integer)
                SetFieldValue(m_Acreage, Value, "Acreage", True)
            End Set
        End Property

        Public Overridable Property Description() As String
            Get
                Return m_Description
            End Get
            Set(Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property LocationAcreageTypeId() As Integer
            Get
                Return m_LocationAcreageTypeId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_LocationAcreageTypeId, Value, "LocationAcreageTypeId", True)
            End Set
        End Property

        Public Property TownshipCodeTypeId() As Integer
            Get
                Return m_TownshipCodeTypeId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_TownshipCodeTypeId, Value, "TownshipCodeTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Twp maps to the township_code column and is kept apart from TownshipNumber, which maps
        ''' to townshipno.
        ''' </summary>
        Public Property Twp() As String
            Get
                Return m_Twp
            End Get
            Set(Value As String)
                SetFieldValue(m_Twp, Value, "Twp", True)
            End Set
        End Property

        Public Property County() As String
            Get
                Return m_County
            End Get
            Set(Value As String)
                SetFieldValue(m_County, Value, "County", True)
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_StateId, Value, "StateId", True)
            End Set
        End Property

        Public Property Zone() As Short
            Get
                Return m_Zone
            End Get
            Set(Value As Short)
                SetFieldValue(m_Zone, Value, "Zone", True)
            End Set
        End Property

        Public Property FarmedByTypeId() As Short
            Get
                Return m_FarmedByTypeId
            End Get
            Set(Value As Short)
                SetFieldValue(m_FarmedByTypeId, Value, "FarmedByTypeId", True)
            End Set
        End Property

        Public Property LocationAcreageCountyTypeId() As Integer
            Get
                Return m_LocationAcreageCountyTypeId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_LocationAcreageCountyTypeId, Value, "LocationAcreageCountyTypeId", True)
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' This runs just before writing. Text that is empty or only whitespace becomes
            ' Nothing, so EmitDefaultValue False drops the member. For example, a Section of "  "
            ' is not written at all.
            If (String.IsNullOrWhiteSpace(m_Section)) Then
                m_Section = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_TownshipNumber)) Then
                m_TownshipNumber = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Range)) Then
                m_Range = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Description)) Then
                m_Description = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Twp)) Then
                m_Twp = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_County)) Then
                m_County = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after writing and undoes the previous step, but with String.Empty rather
            ' than the old value. A Section that held "  " before serialization therefore holds ""
            ' afterwards.
            If (m_Section Is Nothing) Then
                m_Section = String.Empty
            End If
            If (m_TownshipNumber Is Nothing) Then
                m_TownshipNumber = String.Empty
            End If
            If (m_Range Is Nothing) Then
                m_Range = String.Empty
            End If
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If
            If (m_Twp Is Nothing) Then
                m_Twp = String.Empty
            End If
            If (m_County Is Nothing) Then
                m_County = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The data contract serializer runs no constructors or field initializers, so members
            ' absent from the input stay Nothing. This resets the six text fields to String.Empty,
            ' matching a newly constructed object.
            If (m_Section Is Nothing) Then
                m_Section = String.Empty
            End If
            If (m_TownshipNumber Is Nothing) Then
                m_TownshipNumber = String.Empty
            End If
            If (m_Range Is Nothing) Then
                m_Range = String.Empty
            End If
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If
            If (m_Twp Is Nothing) Then
                m_Twp = String.Empty
            End If
            If (m_County Is Nothing) Then
                m_County = String.Empty
            End If
        End Sub
    End Class

End Namespace
