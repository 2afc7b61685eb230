''' <summary>The panel type of Notifier_Form's clock field.</summary>
Public Class ClockPanel
    Inherits Panel
End Class
