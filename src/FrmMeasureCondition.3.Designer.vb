Partial Class FrmMeasureCondition
    Inherits System.Windows.Forms.Form

End Class
