Partial Class FrmProva

End Class
