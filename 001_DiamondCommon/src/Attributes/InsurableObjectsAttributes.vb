Namespace Attributes
    ''' <summary>
    ''' The attribute must be used to flag each property that should be saved (serialized) into XML
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=False)> _
    Public Class InternalPropertyAttribute
        Inherits System.Attribute
    End Class

    ''' <summary>
    ''' Base class for page event Attributes. Implementing classes govern the marking of other event handlers with respect to the
    ''' InsurableObjectAbstract.ClearPageEvents() method. Expose Boolean 'ApplyRecursively' which when True governs the application of the 
    ''' ClearPageEvents() call to all other fields and properties of the InsurableObject.
    ''' </summary>
    <Serializable()>
    Public MustInherit Class KeepPageEventAttribute : Inherits System.Attribute

        ''' <summary>
        ''' When True, other 'Keep*Event' Attributes exist on fields and/or Properties of the Attributed InsurableObjectAbstract (or type which derives from it)
        ''' in which case, calling InsurableObjectAbstract.ClearPageEvents() on that InsurableObjectAbstract will call ClearPageEvents on all other
        ''' InsurableObjectAbstract's referenced by the Fields and/or Properties of the attributed InsurableObjectAbstract (or type which derives from it).<para/>
        ''' When False, then other 'Keep*Event Attributes exist on fields and/or properties of the attributed InsurableObjectAbstract (or type which derives from it) where
        ''' InsurableObjectAbstract.ClearPageEvents() is not recursively applied to each referenced InsurableObjectAbstract. Instead, the calling
        ''' InsurableObjectAbstract is the only one in the object graph which will have this method called on it.
        ''' </summary>
        Public Property ApplyRecursively() As Boolean

        ''' <summary>
        ''' Leaves ApplyRecursively False. Because the class is MustInherit, it is only ever applied
        ''' through its subclasses.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Sets the flag described above. Passing False gives the same result as the parameterless
        ''' form.
        ''' </summary>
        Public Sub New(ByVal applyRecursively As Boolean)
            Me.ApplyRecursively = applyRecursively
        End Sub
    End Class

    ''' <summary>
    ''' Attribute which causes the PageInit event handler on the Attributed InsurableObjectAbstract to be saved when
    ''' InsurableObjectAbstract.ClearPageEvents() is called. InsurableObjectAbstract's without this Attribute will have
    ''' their PageInit event handler set to Nothing (or other methods defined in the class responsible for removing PageInit Handler).
    ''' </summary>
    <Serializable()>
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)>
    Public Class KeepInitEventAttribute : Inherits KeepPageEventAttribute
        ''' <summary>
        ''' KeepInitEvent, KeepLoadEvent and KeepPreRenderEvent each cover one page event. A class
        ''' that keeps several events needs one attribute of each kind, and each kind may appear
        ''' only once per class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Each subclass forwards its flag unchanged, and only the base class stores it.
        ''' </summary>
        Public Sub New(ByVal applyRecursively As Boolean)
            MyBase.New(applyRecursively)
        End Sub
    End Class

    ''' <summary>
    ''' Attribute which causes the PageLoad event handler on the Attributed InsurableObjectAbstract to be saved when
    ''' InsurableObjectAbstract.ClearPageEvents() is called. InsurableObjectAbstract's without this Attribute will have
    ''' their PageLoad event handler set to Nothing (or other methods defined in the class responsible for removing PageLoad Handler).
    ''' </summary>
    <Serializable()>
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)>
    Public Class KeepLoadEventAttribute : Inherits KeepPageEventAttribute
        ''' <summary>
        ''' Forwards to the base constructor, so ApplyRecursively stays False when no argument is
        ''' given.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal applyRecursively As Boolean)
            MyBase.New(applyRecursively)
        End Sub
    End Class

    ''' <summary>
    ''' Attribute which causes the PagePreRender event handler on the Attributed InsurableObjectAbstract to be saved when
    ''' InsurableObjectAbstract.ClearPageEvents() is called. InsurableObjectAbstract's without this Attribute will have
    ''' their PagePreRender event handler set to Nothing (or other methods defined in the class responsible for removing PagePreRender Handler).
    ''' </summary>
    <Serializable()>
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)>
    Public Class KeepPreRenderEventAttribute : Inherits KeepPageEventAttribute
        ''' <summary>
        ''' Forwards to the base constructor, so ApplyRecursively stays False when no argument is
        ''' given.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal applyRecursively As Boolean)
            MyBase.New(applyRecursively)
        End Sub
    End Class


    ''' <summary>
    ''' Marks an insurable object or a property of an insurable object as not configurable.
    ''' The Attribute class is for information purposes only.
    ''' </summary>
    ''' <remarks>This attribute should be used to mark insurable objects which are always built into the system and don't belong in the configuration.</remarks>
    <Serializable()>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Class, AllowMultiple:=False)>
    Public Class NonConfigurableAttribute : Inherits System.Attribute

    End Class
End Namespace
