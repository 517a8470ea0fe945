Imports System.IO
Imports System.Xml

Namespace Objects.Interfaces
	''' <summary>
	'''   IFileManager interface
	'''    Serves as interface for File Manager implementation.
	'''    It wraps common file functionalities for uniform access.
	'''    Different machine/environment file system behaviour differences are handled.
	'''    ie. File not found between Windows 2000 and Windows 2003
	''' </summary>
	Public Interface IFileManager

		''' <summary>
		'''   Tests whether file exists or not
		''' </summary>
		''' <param name="filename">File to be checked</param>
		''' <returns>Boolean result whether file exists or not</returns>
		Function FileExists(ByVal filename As String) As Boolean

        Function DirectoryExists(ByVal path As String) As Boolean

        ''' <summary>
        ''' CreateDirectory reports its outcome as a Boolean. Check it rather than assuming the path
        ''' now exists.
        ''' </summary>
        Function CreateDirectory(ByVal path As String) As Boolean

        Sub Save(ByVal fileName As String, ByVal xmlDocument As XmlDocument)

        ''' <summary>
        ''' This returns an open StreamReader. The caller owns it and must dispose it to release the
        ''' file.
        ''' </summary>
        Function StreamReader(ByVal fileName As String) As StreamReader

        Function GetFileInfo(ByVal path As String) As FileInfo

        Function DriveExists(ByVal drive As String) As Boolean

    End Interface

End Namespace
