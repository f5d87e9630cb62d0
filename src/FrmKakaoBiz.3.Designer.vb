Partial Class FrmKakaoBiz
  Inherits System.Windows.Forms.Form

End Class
