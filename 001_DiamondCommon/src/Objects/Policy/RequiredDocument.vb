Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' A document the policy level asks for before it is issued, and whether it has come in.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "RequiredDocument", "", {"policy_id", "policyimage_num", "requireddocument_num"})>
    Public Class RequiredDocument
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithUnitNum

#Region " Fields "
        ''' <summary>
        ''' requireddocument_num is the last key column in the DataTable attribute. UnitNum exposes
        ''' this field, and the two ParentUnitNum functions name it.
        ''' </summary>
        <DataField("requireddocument_num"), DataMember(Name:="RequiredDocumentNum", EmitDefaultValue:=False)>
        Protected m_RequiredDocumentNum As IdValue

        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("requireddocumenttype_id"), DataMember(Name:="RequiredDocumentTypeId", EmitDefaultValue:=False)>
        Protected m_RequiredDocumentTypeId As Integer

        <DataField("received"), DataMember(Name:="Received", EmitDefaultValue:=False)>
        Protected m_Received As Boolean

        ''' <summary>
        ''' The initializer gives a new instance String.Empty. The three serialization methods below
        ''' keep Description from staying Nothing outside a write.
        ''' </summary>
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

#End Region

        ''' <summary>
        ''' Returns the DataMember name of m_RequiredDocumentNum, the same text the UnitNum setter
        ''' records its change under. Keep the two strings equal.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "RequiredDocumentNum"
        End Function

        ''' <summary>
        ''' Returns the DataField column name of the same field. It must match both the DataField
        ''' attribute and the DataTable key list.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "requireddocument_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas As ParentData()) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

        Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
            Get
                ' The first read creates an empty IdValue, so UnitNum never returns Nothing. After
                ' that read the field is no longer null, and EmitDefaultValue:=False no longer
                ' leaves it out.
                If m_RequiredDocumentNum Is Nothing Then m_RequiredDocumentNum = New IdValue()
                Return m_RequiredDocumentNum
            End Get
            Set(ByVal value As IdValue)
                ' The change is recorded under "RequiredDocumentNum" rather than "UnitNum",
                ' matching ParentUnitNumPropertyName.
                SetFieldValue(m_RequiredDocumentNum, value, "RequiredDocumentNum")
            End Set
        End Property

#Region " Properties "
        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property RequiredDocumentTypeId() As Integer
            Get
                Return m_RequiredDocumentTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RequiredDocumentTypeId, value, "RequiredDocumentTypeId")
            End Set
        End Property

        Public Property Received() As Boolean
            Get
                Return m_Received
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Received, value, "Received")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Blank strings go out as Nothing, so EmitDefaultValue:=False leaves them out; they read back as "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' This changes the live instance. Whitespace counts as blank, so "  " is sent as
            ' Nothing and later becomes String.Empty, not "  ".
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Runs on the sending instance after the write and undoes the Nothing set just before it.
        ''' Without this, the sender would keep Nothing in Description.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' A blank Description is absent from the payload, and the field initializer does not run
        ''' during data contract deserialization. The field therefore arrives as Nothing and is
        ''' reset here to match the sender.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region
    End Class

End Namespace
