Imports Diamond.Common.StaticDataManager.Objects
Imports System.Data

Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager

	Partial Public Class VersionData
		Inherits DataObjectBase

        ''' <summary>
        ''' Holds the reference tables of one product version for one user type and cache edition.
        ''' Every table is a typed collection created empty where it is declared. When a table is
        ''' not loaded, readers get an empty collection, not Nothing. The user type goes to the base
        ''' class; the version and the cache edition are kept here.
        ''' </summary>
        Public Sub New(ByVal sourceData As DataSet, ByVal versionId As Integer, ByVal userTypeId As Integer, ByVal cacheEdition As Integer)
            ' Visual Basic requires the base constructor call to be the first statement. The field
            ' initializers in VersionData.vb run right after this call and before the rest of this
            ' body. So every collection already exists, empty, when LoadData is reached.
            MyBase.New(userTypeId)

            ' Version and edition are stored before any loading, so anything reached from LoadData
            ' already sees the given values instead of zero. Keep these two assignments ahead of
            ' the load.
            m_VersionId = versionId
            m_CacheEdition = cacheEdition

            'Add our statis data
            If CanLoad(sourceData) Then
                ' This runs only when the check above is true. When it is false, the object still
                ' carries its version, edition and user type, but every collection below stays
                ' empty and the caller gets no error.
                LoadData(sourceData)
            End If
        End Sub


#Region " VersionData Folder "
#End Region

    End Class
End Namespace
