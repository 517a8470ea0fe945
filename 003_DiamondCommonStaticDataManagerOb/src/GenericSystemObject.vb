Imports System.Runtime.Serialization

''' <summary>
''' Base class for all static data system objects.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public MustInherit Class GenericSystemObject
  Inherits StaticDataObjectBase

#Region "Constructors"

  Public Sub New()

  End Sub

  ''' <summary>
  ''' Passes drv.Row, so both loading constructors follow the same DataRow path.
  ''' </summary>
  Public Sub New(ByVal drv As DataRowView)
    MyBase.New(drv.Row)
  End Sub

  Public Sub New(ByVal dr As DataRow)
    MyBase.New(dr)
  End Sub

#End Region

End Class
