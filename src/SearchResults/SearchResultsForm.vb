' Declares an empty SearchResultsForm class in the SearchResults namespace.
Namespace SearchResults
Public Class SearchResultsForm

End Class
End Namespace
