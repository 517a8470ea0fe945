Imports System.Runtime.CompilerServices
Imports Diamond.Common.Objects.Interfaces

Namespace Objects

    ''' <summary>
    ''' Untyped list of child property descriptors. The copy constructor puts the same Child objects
    ''' into a new list; the descriptors themselves are shared.
    ''' </summary>
    Public Class Children
        Inherits System.Collections.Generic.List(Of Child)

#Region " Constructors "

        ''' <exclude/>
        Public Sub New()

            MyBase.New()

        End Sub

        ''' <exclude/>
        Public Sub New(children As Children)

            MyBase.New(children)

        End Sub

#End Region

    End Class

    Public Class Children(Of parentType As InsObject)
        Inherits Children

#Region " Constructors "

        ''' <exclude/>
        Public Sub New()

            MyBase.New()

        End Sub

        ''' <exclude/>
        Public Sub New(children As Children)

            MyBase.New(children)

        End Sub

#End Region

        ''' <summary>
        ''' Adds a new child entry.
        ''' </summary>
        ''' <param name="propertyName">Name of the child property.</param>
        ''' <param name="getter">Function that returns the value of the child property.</param>
        ''' <param name="setter">Action that assigns the value of the child property.</param>
        Public Shadows Sub Add(Of childType As {Class, IInsObject})(propertyName As String, getter As Func(Of parentType, childType), setter As Action(Of parentType, childType))
            ' Shadows hides List.Add only when called through a Children(Of parentType) reference.
            ' Through a Children or List reference, the plain Add remains available.
            MyBase.Add(New Child(Of parentType, childType)(propertyName, getter, setter))
        End Sub

    End Class
End Namespace
