' Working replacement for Infragistics' UltraCalculator (not served here): a field whose Text is
' the number entered, which the discount forms read.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinEditors.UltraWinCalc
    Public Class UltraCalculator
        Inherits TextBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
