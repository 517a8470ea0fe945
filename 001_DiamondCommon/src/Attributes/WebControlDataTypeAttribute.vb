Imports Diamond.Common.Enums.Web

Namespace Attributes

    ''' <summary>
    ''' Marks attributed Object as being a "tab-able" data view.
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
    Public Class WebControlDataTypeAttribute : Inherits System.Attribute

        Private m_DataType As WebControlDataType

        ''' <summary>
        ''' Initializes a new instance of the WebControlDataType class.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the WebControlDataType class.
        ''' </summary>
        ''' <param name="dataType">The type of the datasource.</param>
        Public Sub New(ByVal dataType As WebControlDataType, Optional ByVal detailStatusSpecified As Boolean = False)
            Me.m_DataType = dataType
        End Sub

        ''' <summary>
        ''' Gets the type of datasource.
        ''' </summary>
        <ComponentModel.Browsable(False)> _
        Public Property DataType() As WebControlDataType
            Get
                ' Browsable(False) hides this property from designer property grids. The public
                ' setter still lets named arguments replace the value.
                Return Me.m_DataType
            End Get
            Set(ByVal value As WebControlDataType)
                Me.m_DataType = value
            End Set
        End Property

    End Class

End Namespace
