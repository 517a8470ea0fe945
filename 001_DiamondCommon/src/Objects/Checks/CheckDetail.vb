' Holds one Checks object and a collection of CheckInfo entries, and exposes both to the InsObject
' base through a Children registry built on first use. Both members are serialized from their
' private fields, so the lazy creation in the CheckInfoArray getter does not run while writing. A
' Nothing collection is left out of the payload and turns into an empty one on the first read
' after loading.
Imports System.Runtime.Serialization

Namespace Objects.Checks

    <Serializable()>
    <KnownType(GetType(Checks))>
    <KnownType(GetType(CheckInfo))>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class CheckDetail
        Inherits InsObject

        <DataMember(Name:="Check", EmitDefaultValue:=False)>
        Private m_Check As Checks

        Public Property CheckInfoArray() As InsCollection(Of CheckInfo)
            Get
                ' The collection is created on demand, so callers never receive Nothing, even when
                ' it was absent from the serialized data.
                If m_CheckInfoArray Is Nothing Then m_CheckInfoArray = New InsCollection(Of CheckInfo)
                Return m_CheckInfoArray
            End Get
            Set(ByVal value As InsCollection(Of CheckInfo))
                SetFieldValue(m_CheckInfoArray, value, "CheckInfoArray", False)
            End Set
        End Property

        Public Property Check() As Checks
            Get
                Return m_Check
            End Get
            Set(ByVal value As Checks)
                SetFieldValue(m_Check, value, "Check", True)
            End Set
        End Property

        ''' <summary>
        ''' This field is excluded from serialization, so a loaded copy rebuilds the registry the
        ''' first time Children is read.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of CheckDetail)
        <DataMember(Name:="CheckInfoArray", EmitDefaultValue:=False)>
        Private m_CheckInfoArray As InsCollection(Of CheckInfo)
        ''' <summary>
        ''' Extends the base registry with getter and setter delegates for both members, so generic
        ''' code can reach them by name.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of CheckDetail)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of CheckInfo))("CheckInfoArray", Function(x) x.CheckInfoArray, Sub(x, y) x.CheckInfoArray = y)
                    m_Children.Add(Of Checks)("Check", Function(x) x.Check, Sub(x, y) x.Check = y)
                End If
                Return m_Children
            End Get
        End Property

        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

    End Class


End Namespace
