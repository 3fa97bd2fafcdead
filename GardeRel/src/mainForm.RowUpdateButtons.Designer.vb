Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents BuUpdateCode6 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateCode5 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateCode4 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateCode3 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateCode2 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateCode1 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateCode0 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateProx9 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateProx8 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateProx7 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateProx6 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateProx5 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateProx4 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateProx3 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateProx2 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateProx1 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateProx0 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO9 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO8 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO7 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO6 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO5 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO4 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO3 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO2 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO1 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO0 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO29 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO28 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO27 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO26 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO25 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO24 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO23 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO22 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO21 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO20 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO39 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO38 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO37 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO36 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO35 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO34 As System.Windows.Forms.Button
    Friend WithEvents BuUpdateDTO33 As System.Windows.Forms.Button
End Class
