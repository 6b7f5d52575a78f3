Partial Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

End Class
