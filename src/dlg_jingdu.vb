''' <summary>
''' Shows the progress of a long step: ProgressBar1 runs from 0 to 100 and lbl_caozuo_miaoshu says
''' what is being done.
''' </summary>
Public Class dlg_jingdu
End Class
