Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtStartPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblProjTarget As System.Windows.Forms.Label
    Friend WithEvents lblProjectedTarget As System.Windows.Forms.Label
    Friend WithEvents Surface As NPlot.Windows.PlotSurface2D
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblProj200 As System.Windows.Forms.Label
    Friend WithEvents lblProj100 As System.Windows.Forms.Label
    Friend WithEvents LabelProj200 As System.Windows.Forms.Label
    Friend WithEvents LabelProj100 As System.Windows.Forms.Label
    Friend WithEvents lblProj1786 As System.Windows.Forms.Label
    Friend WithEvents lblProj786 As System.Windows.Forms.Label
    Friend WithEvents lblProj1618 As System.Windows.Forms.Label
    Friend WithEvents lblProj618 As System.Windows.Forms.Label
    Friend WithEvents lblProj150 As System.Windows.Forms.Label
    Friend WithEvents lblProj50 As System.Windows.Forms.Label
    Friend WithEvents lblProj1382 As System.Windows.Forms.Label
    Friend WithEvents lblProj1236 As System.Windows.Forms.Label
    Friend WithEvents lblProj382 As System.Windows.Forms.Label
    Friend WithEvents LabelProj1786 As System.Windows.Forms.Label
    Friend WithEvents lblProj236 As System.Windows.Forms.Label
    Friend WithEvents LabelProj1618 As System.Windows.Forms.Label
    Friend WithEvents LabelProj786 As System.Windows.Forms.Label
    Friend WithEvents LabelProj150 As System.Windows.Forms.Label
    Friend WithEvents LabelProj618 As System.Windows.Forms.Label
    Friend WithEvents LabelProj1382 As System.Windows.Forms.Label
    Friend WithEvents LabelProj50 As System.Windows.Forms.Label
    Friend WithEvents LabelProj1236 As System.Windows.Forms.Label
    Friend WithEvents LabelProj382 As System.Windows.Forms.Label
    Friend WithEvents LabelProj236 As System.Windows.Forms.Label
    Friend WithEvents rdioDirectionDown As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents lblActualLabel As System.Windows.Forms.Label
    Friend WithEvents btnRecalculate As System.Windows.Forms.Button
    Friend WithEvents txtActual As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl786 As System.Windows.Forms.Label
    Friend WithEvents lbl618 As System.Windows.Forms.Label
    Friend WithEvents lbl50 As System.Windows.Forms.Label
    Friend WithEvents lbl382 As System.Windows.Forms.Label
    Friend WithEvents lbl236 As System.Windows.Forms.Label
    Friend WithEvents labelRet786 As System.Windows.Forms.Label
    Friend WithEvents LabelRet618 As System.Windows.Forms.Label
    Friend WithEvents LabelRet50 As System.Windows.Forms.Label
    Friend WithEvents LabelRet382 As System.Windows.Forms.Label
    Friend WithEvents labelRet236 As System.Windows.Forms.Label
    Friend WithEvents rdioDirectionUp As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

End Class
