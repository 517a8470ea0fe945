Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace Objects.Policy


    ''' <summary>
    ''' An object that can be used to track forms and attachments that should print for a policy unit, application, bind request, policy, or 
    ''' any other object downstream from an application.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(PackagePart))> _
    <KnownType(GetType(PolicyForms.PolicyFormView))> _
    <KnownType(GetType(PolicyForm))> _
    Public Class FormDataObject
        Inherits InsObject
        ''' <summary>
        ''' A collection of the <see cref="PackagePart">PackageParts</see> on this Policy in this ReportVersionUnit.  
        ''' PackageParts are a wrapper around one or more PolicyForms and/or PolicyAttachments that determines how the forms print.
        ''' </summary>
        ''' <returns>A collection of the <see cref="PackagePart">PackageParts</see> on this Policy in this ReportVersionUnit.</returns>        
        Public Property PackageParts() As InsCollection(Of PackagePart)
            Get
                ' The getter never returns Nothing. The first read creates an empty collection and
                ' keeps it.
                If m_PackageParts Is Nothing Then
                    m_PackageParts = New InsCollection(Of PackagePart)()
                End If
                Return m_PackageParts
            End Get
            Set(ByVal value As InsCollection(Of PackagePart))
                ' Storing Nothing is allowed; the next read replaces it with a new empty
                ' collection.
                SetFieldValue(Of InsCollection(Of PackagePart))(Me.m_PackageParts, value, "PackageParts", False)
            End Set
        End Property
        ''' <summary>
        ''' A collection of the PackageParts on this Policy in this ReportVersionUnit.
        ''' </summary>
        Protected WithEvents m_PackageParts As InsCollection(Of PackagePart)

        Private Property _CurrentForms As InsCollection(Of PolicyForm)
        Public Property CurrentForms As InsCollection(Of PolicyForm)
            Get
                ' Unlike PackageParts, this is not created on demand and returns Nothing until it
                ' is set.
                Return _CurrentForms
            End Get
            Set(value As InsCollection(Of PolicyForm))
                _CurrentForms = value
            End Set
        End Property

        Private Property _PriorForms As InsCollection(Of PolicyForms.PolicyFormView)
        Public Property PriorForms As InsCollection(Of PolicyForms.PolicyFormView)
            Get
                ' Returns Nothing until it is set; there is no lazy creation here.
                Return _PriorForms
            End Get
            Set(value As InsCollection(Of PolicyForms.PolicyFormView))
                _PriorForms = value
            End Set
        End Property

    End Class
End Namespace
