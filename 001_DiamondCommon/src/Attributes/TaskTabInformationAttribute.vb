Imports Diamond.Common.Enums.Web

Namespace Attributes
    <Serializable()>
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False, Inherited:=True)>
    Public Class TaskTabInformationAttribute
        Inherits System.Attribute

        Public Property TabType As TaskTabType
        Public Property NewCaption As String
        Public Property IsExclusiveTab As Boolean

        ''' <summary>
        ''' Initializes a new instance of the TaskTabInformationAttribute class.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the TaskTabInformationAttribute class.
        ''' </summary>
        ''' <param name="tabType">The type of tab represented by the attributed class.</param>
        Public Sub New(ByVal tabType As TaskTabType)
            ' Chains to the full constructor with Nothing as the caption and False for
            ' IsExclusiveTab, so every form sets all three properties in one place.
            Me.New(tabType, Nothing)
        End Sub

        ''' <summary>
        '''  Initializes a new instance of the TaskTabInformationAttribute class.
        ''' </summary>
        ''' <param name="tabType">The type of tab represented by the attributed class.</param>
        ''' <param name="newCaption">The new caption of the tab represented by the 
        ''' attributed class.</param>
        Public Sub New(ByVal tabType As TaskTabType, ByVal newCaption As String)
            Me.New(tabType, newCaption, False)
        End Sub

        ''' <summary>
        '''  Initializes a new instance of the TaskTabInformationAttribute class.
        ''' </summary>
        ''' <param name="tabType">The type of tab represented by the attributed class.</param>
        ''' <param name="newCaption">The new caption of the tab represented by the 
        ''' attributed class.</param>
        ''' <param name="isExclusiveTab">Whether the tab represented by the attributed
        ''' class has state associated with it.</param>
        Public Sub New(ByVal tabType As TaskTabType, ByVal newCaption As String, ByVal isExclusiveTab As Boolean)
            ' All three properties have public setters, so named arguments in the attribute usage
            ' can change them after this constructor runs. Inherited is True, so subclasses of an
            ' attributed class report the same tab information.
            Me.TabType = tabType
            Me.NewCaption = newCaption
            Me.IsExclusiveTab = isExclusiveTab
        End Sub

    End Class
End Namespace
