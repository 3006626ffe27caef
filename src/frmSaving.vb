''' <summary>
''' Small window shown while a results table is saved or loaded. Its caller sets Label1 to "Saving"
''' or "Loading", shows it, and closes it when done.
''' </summary>
Public Class frmSaving

End Class
