Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' A coverage carried on a schedule. It is linked to its risk through the link tables named on
    ''' the owners' ScheduledCoverages properties (for example PolicyLevelScheduledCoverageLink), which
    ''' key it by scheduledcoverage_num.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "ScheduledCoverage", "",
                  {"policy_id", "policyimage_num", "scheduledcoverage_num"})>
    Public Class ScheduledCoverage
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithUnitNum

#Region " Fields "
        ''' <summary>
        ''' The key column and data member name here must stay equal to the last DataTable key
        ''' column, to ParentUnitNumFieldName, to ParentUnitNumPropertyName and to the change name
        ''' used in UnitNum; renaming one means renaming all four.
        ''' </summary>
        <DataField("scheduledcoverage_num"), DataMember(Name:="ScheduledCoverageNum", EmitDefaultValue:=False)>
        Protected m_ScheduledCoverageNum As IdValue

        ''' <summary>
        ''' Under EmitDefaultValue:=False a zero is left out of the payload and reads back as 0, so
        ''' an unset part number and part 0 look the same.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' A zero id is omitted and reads back as 0, the same as an id never set.
        ''' </summary>
        <DataField("coveragecode_id"), DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer

        ''' <summary>
        ''' Starts as String.Empty so a new coverage never returns Nothing; the hooks below restore
        ''' that default after serializing or deserializing.
        ''' </summary>
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty
#End Region

        ''' <summary>
        ''' The same string UnitNum records its changes under.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "ScheduledCoverageNum"
        End Function

        ''' <summary>
        ''' Column counterpart of "ScheduledCoverageNum"; it matches the DataField on
        ''' m_ScheduledCoverageNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "scheduledcoverage_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas As ParentData()) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

#Region " Properties "
        ''' <summary>
        ''' Backs ScheduledCoverageNum; the getter creates an empty IdValue on first read.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
            Get
                ' The IdValue made here is assigned straight to the field, not through
                ' SetFieldValue, so it is not recorded as a change; from then on the field is
                ' non-null and is written out.
                If m_ScheduledCoverageNum Is Nothing Then m_ScheduledCoverageNum = New IdValue()
                Return m_ScheduledCoverageNum
            End Get
            Set(ByVal value As IdValue)
                ' The change is recorded under "ScheduledCoverageNum", not "UnitNum".
                SetFieldValue(m_ScheduledCoverageNum, value, "ScheduledCoverageNum")
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                ' Setting Nothing is allowed here; a later serialization pass turns it back into
                ' String.Empty.
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property
#End Region

#Region " Serialization "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A Description of "   " becomes Nothing and is left out of the payload.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing, so the object itself now holds "" where it held Nothing or
            ' whitespace before.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted member arrives as Nothing because deserialization does not run the field
            ' initializer; this gives back the String.Empty a new object starts with.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region

    End Class

End Namespace
