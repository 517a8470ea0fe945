Imports System.Diagnostics
Imports System.Linq.Expressions
Imports Diamond.Common.Objects.Interfaces

Namespace Objects
    ''' <summary>
    ''' A child property descriptor seen without its types: the Children lists of InsObject hold
    ''' these, and the recursive walks (ResetIsChangedAfterLoad, ShouldSaveRecursive, ForEachChild)
    ''' read and write the child through them.
    ''' </summary>
    Public MustInherit Class Child

        Public MustOverride ReadOnly Property IsCollectionType As Boolean
        Public MustOverride ReadOnly Property PropertyName As String
        Public MustOverride ReadOnly Property Type As Type
        Public MustOverride ReadOnly Property InsObjectType As Type

        ''' <summary>The child as a collection; a single child comes back in a one-item collection.</summary>
        Public MustOverride Function GetValueAsIInsCollection(ByVal parent As InsObject) As IInsCollection
        Public MustOverride Function GetValue(ByVal parent As InsObject) As IInsObject
        Public MustOverride Sub SetValue(ByVal parent As InsObject, ByVal value As IInsObject)

    End Class

    ''' <summary>
    ''' A child property descriptor of a given parent type.
    ''' </summary>
    Public MustInherit Class Child(Of parentType As InsObject)
        Inherits Child
    End Class

    ''' <summary>
    ''' Describes one child property of parentType through a getter and a setter delegate, so
    ''' callers holding only an InsObject can read or assign it. In builds without DEBUG, a parent
    ''' or value of the wrong type is not reported: reads return Nothing and writes are skipped.
    ''' </summary>
    Public Class Child(Of parentType As InsObject, childType As {Class, IInsObject})
        Inherits Child(Of parentType)

#Region " Field Declarations "

        ''' <summary>
        ''' Flag set to true if current property type is an object collection.
        ''' </summary>
        Protected ReadOnly m_IsCollectionType As Boolean
        ''' <summary>
        ''' Name of the child property.
        ''' </summary>
        Protected ReadOnly m_PropertyName As String
        ''' <summary>
        ''' Type of the child property.
        ''' </summary>
        Protected ReadOnly m_Type As Type
        ''' <summary>
        ''' Type of IInsObject; either child property type or child property type generic argument if property type is a generic.
        ''' </summary>
        Protected ReadOnly m_InsObjectType As Type
        ''' <summary>
        ''' Function to get a child property value.
        ''' </summary>
        Protected ReadOnly m_Getter As Func(Of parentType, childType)
        ''' <summary>
        ''' Function to set a child property value.
        ''' </summary>
        Protected ReadOnly m_Setter As Action(Of parentType, childType)

        ' Error message
        Private Const ParentTypeMustMatchGet_ErrMsg As String = "Parent type [{0}] must match [{1}] to call GetValue."
        ' Error message
        Private Const ParentTypeMustMatchSet_ErrMsg As String = "Parent type [{0}] must match [{1}] to call SetValue."
        ' Error message
        Private Const ChildTypeMustMatchSet_ErrMsg As String = "Value type [{0}] must match [{1}] to call SetValue."

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <param name="propertyName">Name of the child property.</param>
        ''' <param name="getter">Function that returns the value of the child property.</param>
        ''' <param name="setter">Action that assigns the value of the child property.</param>
        ''' <remarks>This constructor performs some initialization for speeding up processing of the child property.</remarks>
        Sub New(propertyName As String, getter As Func(Of parentType, childType), setter As Action(Of parentType, childType))
            ' Type details are worked out once here rather than on every call. Any generic
            ' childType counts as a collection, whether or not it implements IInsCollection, and
            ' its first generic argument becomes InsObjectType. For example, InsCollection(Of X)
            ' gives IsCollectionType True and InsObjectType X, while a non-generic X gives False
            ' and X.
            Me.m_PropertyName = propertyName
            Me.m_Getter = getter
            Me.m_Setter = setter

            ' Get child type.
            m_Type = GetType(childType)

            ' Save the insobject type in case necessary (from collection property, etc.).
            m_InsObjectType = Type

            ' Does this child property have generic parameter(s) (e.g., "InsCollection(Of ...)", "ClientBasicContactInfo")?
            If Type.GetGenericArguments.Length > 0 Then

                ' Cache is collection type indicator.
                m_IsCollectionType = True

                ' Save insobject type if collection type.
                m_InsObjectType = Type.GetGenericArguments.First

            End If

        End Sub

#End Region

#Region " Field Accessors "

        ''' <summary>
        ''' Property indicating whether the property value is a collection object type.
        ''' </summary>
        Public Overrides ReadOnly Property IsCollectionType As Boolean
            Get

                Return m_IsCollectionType

            End Get
        End Property

        ''' <summary>
        ''' Property providing name of the child property.
        ''' </summary>
        Public Overrides ReadOnly Property PropertyName As String
            Get

                Return m_PropertyName

            End Get
        End Property

        ''' <summary>
        ''' Property providing child property COM type.
        ''' </summary>
        Public Overrides ReadOnly Property Type As Type
            Get

                Return m_Type

            End Get
        End Property

        ''' <summary>
        ''' Property providing child property COM object type.
        ''' </summary>
        Public Overrides ReadOnly Property InsObjectType As Type
            Get

                Return m_InsObjectType

            End Get
        End Property

        ''' <summary>
        ''' Property providing the function used to get the object property values.
        ''' </summary>
        Public ReadOnly Property Getter As Func(Of parentType, childType)
            Get

                Return m_Getter

            End Get
        End Property

        ''' <summary>
        ''' Property providing the action used to set the object property values.
        ''' </summary>
        Public ReadOnly Property Setter As Action(Of parentType, childType)
            Get

                Return m_Setter

            End Get
        End Property

#End Region

#Region " Method Implementations "

        ''' <summary>
        ''' Gets the property value for the given parent object.
        ''' </summary>
        ''' <param name="parent">Parent object.</param>
        ''' <returns>Value of the object child property.</returns>
        ''' <exception cref="InvalidCastException">Thrown if the parent object type is not equal to the generic type.</exception>
        ''' <exception cref="ArgumentNullException">Thrown if the parent object is null.</exception>
        ''' <remarks>This method is overridden to add some efficiencies.</remarks>
        Public Overrides Function GetValueAsIInsCollection(ByVal parent As InsObject) As IInsCollection

            If parent Is Nothing Then
                Throw New ArgumentNullException()
            End If

            ' Stays Nothing when the parent is not a parentType and DEBUG is off.
            Dim returnObject As IInsCollection = Nothing

            ' Attempt to convert.
            Dim castObj As parentType = TryCast(parent, parentType)

            If castObj IsNot Nothing Then

                ' Get property.
                Dim value As childType = Getter(castObj)

                ' A collection child that does not implement IInsCollection comes back as Nothing.
                ' A single child is wrapped in a one-item InsCollection(Of InsObject) so callers
                ' can loop over single and collection children alike.
                If Me.IsCollectionType Then

                    ' Cast to collection.
                    returnObject = TryCast(value, IInsCollection)

                Else

                    ' Instantiate a generic collection.
                    Dim returnCollection As New InsCollection(Of InsObject)

                    ' Cast to InsObject.
                    Dim returnValue As InsObject = TryCast(value, InsObject)

                    ' Add value to collection.
                    returnCollection.Add(returnValue)

                    ' Return collection.
                    returnObject = returnCollection

                End If

            Else

#If DEBUG Then
                ' Throws only in DEBUG builds. Both this block and the method's Conditional
                ' attribute drop the call otherwise, so release builds return Nothing.
                ParentTypeMustMatchGet(parent.GetType)
#End If

            End If

            Return returnObject

        End Function

        ''' <summary>
        ''' Gets the property value for the given parent object.
        ''' </summary>
        ''' <param name="parent">Parent object.</param>
        ''' <returns>Value of the object child property.</returns>
        ''' <exception cref="InvalidCastException">Thrown if the parent object type is not equal to the generic type.</exception>
        ''' <exception cref="ArgumentNullException">Thrown if the parent object is null.</exception>
        ''' <remarks>This method is overridden to add some efficiencies.</remarks>
        Public Overrides Function GetValue(ByVal parent As InsObject) As IInsObject

            If parent Is Nothing Then
                Throw New ArgumentNullException()
            End If

            ' Attempt to convert.
            Dim castObj As parentType = TryCast(parent, parentType)

            ' If conversion is successful.
            If castObj IsNot Nothing Then

                ' Return property value.
                Return Getter(castObj)

            Else

#If DEBUG Then
                ' In DEBUG builds this throws, so the Return below is reached only in release
                ' builds.
                ParentTypeMustMatchGet(parent.GetType)
#End If

                Return Nothing

            End If

        End Function

        ''' <summary>
        ''' Sets the property value for the given parent object.
        ''' </summary>
        ''' <param name="parent">Parent object.</param>
        ''' <param name="value">Value to be assigned to the parent object property.</param>
        ''' <exception cref="InvalidCastException">Thrown if the parent object type is not equal to the generic type.</exception>
        ''' <exception cref="ArgumentNullException">Thrown if the parent object is null.</exception>
        ''' <remarks>This method is overridden to add some efficiencies.</remarks>
        Public Overrides Sub SetValue(ByVal parent As InsObject, ByVal value As IInsObject)

            If parent Is Nothing Then
                Throw New ArgumentNullException()
            End If

            ' Attempt to convert.
            Dim castObj As parentType = TryCast(parent, parentType)

            ' If conversion is succesful.
            If castObj IsNot Nothing Then

                If value Is Nothing OrElse GetType(childType).IsAssignableFrom(value.GetType) Then

                    ' A Nothing value passes the check and clears the property through the setter.
                    Setter.Invoke(castObj, TryCast(value, childType))

                Else

#If DEBUG Then
                    ' Release builds leave the property unchanged when the value's type is
                    ' rejected.
                    ChildTypeMustMatchSet(value.GetType)
#End If

                End If

            Else

#If DEBUG Then
                ' Release builds skip the assignment for a parent of the wrong type without
                ' reporting it.
                ParentTypeMustMatchSet(parent.GetType)
#End If

            End If

        End Sub

#End Region

#Region " Error Handling Procedures "

        ''' <summary>
        ''' Parent type must match to call GetValue.
        ''' </summary>
        ''' <remarks>Extra error checking that throws an error in DEBUG mode.</remarks>
        <Conditional("DEBUG")> _
        Private Sub ParentTypeMustMatchGet(ByVal type As Type)

            ' Conditional("DEBUG") removes every call to this method when DEBUG is not defined.
            ' The message gives the actual type, then the expected type, for example "Parent type
            ' [Ns.Y] must match [Ns.X] to call GetValue."
            Dim errMsg As String = String.Format(ParentTypeMustMatchGet_ErrMsg, type.FullName, GetType(parentType).FullName)

            Throw New Exception(errMsg)

        End Sub

        ''' <summary>
        ''' Parent type must match to call SetValue.
        ''' </summary>
        ''' <remarks>Extra error checking that throws an error in DEBUG mode.</remarks>
        <Conditional("DEBUG")> _
        Private Sub ParentTypeMustMatchSet(ByVal type As Type)

            Dim errMsg As String = String.Format(ParentTypeMustMatchSet_ErrMsg, type.FullName, GetType(parentType).FullName)

            Throw New Exception(errMsg)

        End Sub

        ''' <summary>
        ''' Value type must match childType to call SetValue. Like the parent checks, this exists
        ''' only in DEBUG builds and always throws when called.
        ''' </summary>
        <Conditional("DEBUG")> _
        Private Sub ChildTypeMustMatchSet(ByVal type As Type)

            Dim errMsg As String = String.Format(ChildTypeMustMatchSet_ErrMsg, type.FullName, GetType(childType).FullName)

            Throw New Exception(errMsg)

        End Sub

#End Region

    End Class
End Namespace
