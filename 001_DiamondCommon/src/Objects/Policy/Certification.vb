' Stores one certification on a policy image: a type id plus a checkbox and a date showing whether
' the certification was given. IsEmpty treats the record as empty unless the checkbox is set or
' the date is later than 1 January 1800, and Clear resets both values. The key number is reached
' only through the IObjWithUnitNum interface, separate from the public integer UnitNum.
' Serialization callbacks swap an empty date to its nothing state while writing and restore the
' empty state after writing and after reading.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

Namespace Objects.Policy

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "Certification")> _
    <DataTable("Connection_Company", "Certification", "", "policy_id", "policyimage_num", "certification_num")> _
    Public Class Certification
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithAddedDeletedImageNum
        Implements IObjWithUnitNum

        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "CertificationNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "certification_num"
        End Function

        ''' <summary>
        ''' Private, and read or written only through the interface property below. Its DataField
        ''' and DataMember names match the strings the ParentUnitNum functions return.
        ''' </summary>
        <DataField("certification_num")>
        <DataMember(Name:="CertificationNum", EmitDefaultValue:=False)>
        Private m_CertificationNum As IdValue

        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Integer

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("certificationtype_id")>
        <DataMember(Name:="CertificationTypeId", EmitDefaultValue:=False)>
        Private m_CertificationTypeId As Integer

        <DataField("date_selected")>
        <DataMember(Name:="DateSelected", EmitDefaultValue:=False)>
        Private m_DateSelected As InsDateTime

        <DataField("checkbox_selected")>
        <DataMember(Name:="CheckboxSelected", EmitDefaultValue:=False)>
        Private m_CheckboxSelected As Boolean

        <DataField("added_policyimage_num")>
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)>
        Protected m_AddedImageNum As Integer

        <DataField("deleted_policyimage_num")>
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)>
        Protected m_DeletedImageNum As Integer


        ''' <summary>
        ''' A private implementation, so IObjWithUnitNum.UnitNum is reached only through an
        ''' interface reference; on a Certification variable, UnitNum resolves to the integer
        ''' property below. The getter creates an IdValue on first read.
        ''' </summary>
        Private Property IObjWithUnitNum_UnitNum() As IdValue Implements IObjWithUnitNum.UnitNum
            Get
                If m_CertificationNum Is Nothing Then m_CertificationNum = New IdValue()
                Return m_CertificationNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_CertificationNum, value, "CertificationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' This is the stored unit_num column, a plain Integer, and not the IdValue used for
        ''' IObjWithUnitNum.
        ''' </summary>
        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property CertificationTypeId() As Integer
            Get
                Return m_CertificationTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CertificationTypeId, value, "CertificationTypeId", True)
            End Set
        End Property

        Public Property DateSelected() As InsDateTime
            Get
                Return m_DateSelected
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateSelected, value, "DateSelected", True)
            End Set
        End Property
        Public Property CheckboxSelected() As Boolean
            Get
                Return m_CheckboxSelected
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_CheckboxSelected, value, "CheckboxSelected", True)
            End Set
        End Property

        Public Property AddedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        Public Property DeletedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property


        ''' <summary>
        ''' Overrides the base emptiness check with the certification rule. For example, with the
        ''' checkbox cleared and no date after 1800, HasCertification is False, so IsEmpty is True.
        ''' </summary>
        Public Overrides ReadOnly Property IsEmpty() As Boolean
            Get
                Return Not HasCertification()
            End Get
        End Property


        ''' <summary>
        ''' Either input alone is enough: a checked box with no date, or a date after 1800 with the
        ''' box unchecked, both return True.
        ''' </summary>
        Private Function HasCertification() As Boolean
            If CheckboxSelected OrElse DateSelected > #1/1/1800# Then
                Return True
            End If

            Return False
        End Function

        ''' <summary>
        ''' Resets both values HasCertification tests. Each assignment goes through its property
        ''' setter, so SetFieldValue sees both changes.
        ''' </summary>
        Public Sub Clear()
            CheckboxSelected = False
            DateSelected = InsDateTime.Empty()
        End Sub


        ''' <summary>
        ''' Mirrors the blank-string handling of other objects: an empty date is switched to its
        ''' nothing state only while writing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If m_DateSelected.IsEmpty() Then
                m_DateSelected.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Restores the empty state after writing, so code holding the object does not see the
        ''' temporary nothing state.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DateSelected.IsNothing() Then
                m_DateSelected.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' A date missing from the input, or read as nothing, is turned back into the empty form
        ''' that the rest of the class works with.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_DateSelected.IsNothing() Then
                m_DateSelected.SetToEmpty()
            End If
        End Sub

    End Class

End Namespace
