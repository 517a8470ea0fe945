' Maps rows of the BillMethod table to an InsObject that is serialized as a data contract. Getters
' return the protected fields, and setters pass the field, the value, a name string and True to
' SetFieldValue. Three serialization hooks keep blank strings as empty text in memory but leave
' them out of the output.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Extensions
Imports Diamond.Common.Objects

Namespace Objects.Administration
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillMethod", "", "billmethod_id")>
    Public Class BillMethod
        Inherits InsObject

#Region " Fields "

        ''' <summary>
        ''' A zero id is left out of the output because EmitDefaultValue is False.
        ''' </summary>
        <DataField("billmethod_id")>
        <DataMember([Name]:="BillMethodId", EmitDefaultValue:=False)>
        Protected m_BillMethodId As Integer

        <DataField("billmethod")>
        <DataMember([Name]:="BillMethod", EmitDefaultValue:=False)>
        Protected m_BillMethod As String

        <DataField("dscr")>
        <DataMember([Name]:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

#End Region

#Region " Properties "

        Public Property BillMethodId As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property

        Public Property hos As String
            Get
                Return m_BillMethod
            End Get
            Set(ByVal value As String)
                ' Passes the data member name BillMethod here, not the property name hos.
                Me.SetFieldValue(m_BillMethod, value, "BillMethod", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

#End Region

#Region " Deserialization Event Handlers "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Empty or whitespace-only text becomes Nothing, so EmitDefaultValue False drops it
            ' from the output.
            If String.IsNullOrWhiteSpace(Me.m_BillMethod) Then Me.m_BillMethod = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and turns Nothing back into empty text, so "  " ends up as ""
            ' rather than keeping its old whitespace.
            If m_BillMethod Is Nothing Then m_BillMethod = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members missing from the input arrive as Nothing and are given the same empty form.
            If m_BillMethod Is Nothing Then m_BillMethod = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty

        End Sub

#End Region

    End Class
  
End Namespace
