' Gives the Krypton-based Form1 a header group field that Handles clauses can bind events to.
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private WithEvents bgInformaceOPoložce As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup

End Class
