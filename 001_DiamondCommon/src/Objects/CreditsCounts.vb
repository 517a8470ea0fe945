' Carries eight whole-number counts as a serializable data contract. Each count has a property
' that reads and writes its backing field directly, with no validation, change tracking or side
' effects. Every member is declared with EmitDefaultValue set to True, so a count of zero is still
' written rather than omitted, and a reader sees all eight names. The three serialization
' callbacks have empty bodies, so the output is exactly the stored field values.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CreditsCounts
        Inherits InsObject

#Region " Private Members "

        ''' <summary>
        ''' Fields are Protected, so derived classes can change a count without going through its
        ''' property. The DataMember attribute, not the property, is what the serializer reads and
        ''' writes.
        ''' </summary>
        <DataMember(Name:="HomeWithSLD", EmitDefaultValue:=True)>
        Protected m_HomeWithSLD As Integer

        <DataMember(Name:="AutoWithSLD", EmitDefaultValue:=True)>
        Protected m_AutoWithSLD As Integer

        <DataMember(Name:="AutoWithPackage", EmitDefaultValue:=True)>
        Protected m_AutoWithPackage As Integer

        <DataMember(Name:="DwellingWithPackage", EmitDefaultValue:=True)>
        Protected m_DwellingWithPackage As Integer

        <DataMember(Name:="HomeWithPackage", EmitDefaultValue:=True)>
        Protected m_HomeWithPackage As Integer

        <DataMember(Name:="ArticlesWithPackage", EmitDefaultValue:=True)>
        Protected m_ArticlesWithPackage As Integer

        <DataMember(Name:="UmbrellaWithPackage", EmitDefaultValue:=True)>
        Protected m_UmbrellaWithPackage As Integer

        <DataMember(Name:="WatercraftWithPackage", EmitDefaultValue:=True)>
        Protected m_WatercraftWithPackage As Integer

#End Region


#Region " Public Properties "

        ''' <summary>
        ''' Setters store any Integer as given, including negatives; nothing here checks that a
        ''' count stays at or above zero.
        ''' </summary>
        Public Property HomeWithSLD() As Integer
            Get
                Return m_HomeWithSLD
            End Get
            Set(ByVal Value As Integer)
                m_HomeWithSLD = Value
            End Set
        End Property

        Public Property AutoWithSLD() As Integer
            Get
                Return m_AutoWithSLD
            End Get
            Set(ByVal Value As Integer)
                m_AutoWithSLD = Value
            End Set
        End Property

        Public Property AutoWithPackage() As Integer
            Get
                Return m_AutoWithPackage
            End Get
            Set(ByVal Value As Integer)
                m_AutoWithPackage = Value
            End Set
        End Property

        Public Property DwellingWithPackage() As Integer
            Get
                Return m_DwellingWithPackage
            End Get
            Set(ByVal Value As Integer)
                m_DwellingWithPackage = Value
            End Set
        End Property

        Public Property HomeWithPackage() As Integer
            Get
                Return m_HomeWithPackage
            End Get
            Set(ByVal Value As Integer)
                m_HomeWithPackage = Value
            End Set
        End Property

        Public Property ArticlesWithPackage() As Integer
            Get
                Return m_ArticlesWithPackage
            End Get
            Set(ByVal Value As Integer)
                m_ArticlesWithPackage = Value
            End Set
        End Property

        Public Property UmbrellaWithPackage() As Integer
            Get
                Return m_UmbrellaWithPackage
            End Get
            Set(ByVal Value As Integer)
                m_UmbrellaWithPackage = Value
            End Set
        End Property

        Public Property WatercraftWithPackage() As Integer
            Get
                Return m_WatercraftWithPackage
            End Get
            Set(ByVal Value As Integer)
                m_WatercraftWithPackage = Value
            End Set
        End Property

#End Region


#Region " Serialization Methods "

        ''' <summary>
        ''' Runs just before the object is written. It is left empty because integer fields need no
        ''' normalizing, unlike a string member that might be swapped between Nothing and empty.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Runs after reading. A member missing from the input leaves its field at zero, which is
        ''' the same value the writer emits for an unset count.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
