''' <summary>
''' Shown while the main form is rebuilt in the new language. Layout and text are all set in the
''' designer partial.
''' </summary>
Public NotInheritable Class ApplyingLanguage

End Class
