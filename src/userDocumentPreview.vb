''' <summary>
''' Declares a memberless class that can be reached only from within its own assembly.
''' </summary>
Friend Class userDocumentPreview

End Class
