' The program's main window, handed to frmRegister.showme. Its calculator is not part of this source.
Public Class FrmCalc
    Inherits Form
End Class
