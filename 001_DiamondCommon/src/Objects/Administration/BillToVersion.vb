' Represents a bill-to version row, linking a bill-to id and a bill method version id, with a
' description read from the dscr column. Setters delegate to the base class's SetFieldValue with
' the property name. Three callbacks bracket serialization so that the description is omitted when
' blank. They also turn a null description into an empty string after each write and read.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration

    <Serializable, _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "BillToVersion", "", "billtoversion_id")> _
    Public Class BillToVersion : Inherits InsObject


#Region "Members"

        <DataField("billmethodversion_id"), DataMember(Name:="BillMethodVersionId", EmitDefaultValue:=False)> _
        Protected m_BillMethodVersionId As Integer         'ID for the bill method version

        <DataField("billto_id"), DataMember(Name:="BillToId", EmitDefaultValue:=False)> _
        Protected m_BillToId As Integer

        <DataField("billtoversion_id"), DataMember(Name:="BillToVersionId", EmitDefaultValue:=False)> _
        Protected m_BillToVersionId As Integer         'ID of the bill to version ID

        ''' <summary>
        ''' No initializer, so a freshly constructed instance returns Nothing for Description until
        ''' it is set, serialized or read back; the column name dscr differs from the contract name
        ''' Description.
        ''' </summary>
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String      'Description of the bill to version

#End Region 'Members

#Region "Properties"

        Public Property BillMethodVersionId() As Integer
            Get
                Return m_BillMethodVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillMethodVersionId, value, "BillMethodVersionId")
            End Set
        End Property

        Public Property BillToId() As Integer
            Get
                Return m_BillToId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillToId, value, "BillToId")
            End Set
        End Property

        Public Property BillToVersionId() As Integer
            Get
                Return m_BillToVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillToVersionId, value, "BillToVersionId")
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

#End Region 'Properties

#Region "Serialization"

        ''' <summary>
        ''' A description of "" or "   " is set to Nothing so that EmitDefaultValue False leaves it
        ''' out of the written data.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This also turns an initial Nothing into String.Empty, so merely serializing a new
        ''' instance changes what Description returns from Nothing to "".
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_Description) Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Covers both a payload with no Description member and one whose writer nulled a blank
        ''' value; either way the property ends as "".
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_Description) Then
                m_Description = String.Empty
            End If
        End Sub

#End Region 'Serialization

    End Class 'BillToVersion

End Namespace
