Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents divertNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox

    Friend WithEvents accessCodeTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox5 As System.Windows.Forms.TextBox

    Friend WithEvents accessCodeTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox4 As System.Windows.Forms.TextBox

End Class
