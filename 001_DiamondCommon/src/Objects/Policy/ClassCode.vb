' Maps a class code row of a policy image to a data contract published under the name ClassCodeUmb
' rather than the class name. The row holds a unit identifier plus primary and secondary code
' numbers. The two name functions return the identifier's property name and column, matching the
' attributes on m_ClassCodeNum. UnitNum never returns Nothing because its getter creates an empty
' IdValue on demand, and all setters go through the inherited SetFieldValue.
Imports System.Runtime.Serialization

Imports IO = System.IO
Imports XML = System.Xml
Imports XSD = System.Xml.Schema
Imports XPath = System.Xml.XPath
Imports Generic = System.Collections.Generic

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' Represents a ClassCodeUmb object.
    ''' </summary>
    <DataTable("Connection_Company", "ClassCodes", "", New String() {"policy_id", "policyimage_num", "classcode_num", "primary_code"})> _
    <DataFieldMissing("added_date")>
    <Serializable> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClassCodeUmb")> _
    Partial Public Class ClassCode
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithUnitNum

        Public Sub New()
        End Sub

#Region " Fields "

        <DataField("classcode_num")> _
        <DataMember(Name:="ClassCodeNum", EmitDefaultValue:=False)> _
         Protected m_ClassCodeNum As IdValue

        ''' <summary>
        ''' Both codes are Int32 with EmitDefaultValue False, so a code of zero is omitted on the
        ''' wire and reads back as zero.
        ''' </summary>
        <DataField("primary_code")> _
        <DataMember(Name:="PrimaryCode", EmitDefaultValue:=False)> _
         Protected m_PrimaryCode As Int32

        <DataField("secondary_code")> _
        <DataMember(Name:="SecondaryCode", EmitDefaultValue:=False)> _
         Protected m_SecondaryCode As Int32

#End Region

#Region " Shadows and Implemented Methods and Attributes "

        ''' <summary>
        ''' Equals the DataMember name of m_ClassCodeNum and the name the UnitNum setter passes to
        ''' SetFieldValue.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "ClassCodeNum"
        End Function

        ''' <summary>
        ''' Equals the DataField column of m_ClassCodeNum, which is also one of the key columns
        ''' listed on the class.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "classcode_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' The unique identifier for this object on related objects
        ''' </summary>
        Public Overloads Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Created on first read, so a newly built or deserialized object without an
                ' identifier still returns a usable IdValue; this assignment bypasses
                ' SetFieldValue.
                If m_ClassCodeNum Is Nothing Then m_ClassCodeNum = New IdValue
                Return m_ClassCodeNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_ClassCodeNum, value, "ClassCodeNum", True)
            End Set
        End Property

        Public Property PrimaryCode() As Int32
            Get
                Return m_PrimaryCode
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PrimaryCode, value, "PrimaryCode", True)
            End Set
        End Property

        Public Property SecondaryCode() As Int32
            Get
                Return m_SecondaryCode
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_SecondaryCode, value, "SecondaryCode", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
