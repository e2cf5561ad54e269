''' <summary>
''' E-commerce dashboard: the screen the main window embeds at start and from its Dashboard item.
''' </summary>
Public Class frmDashboardForEcommerce

End Class
