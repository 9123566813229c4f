''' <summary>
''' Zentrale Rechtschreibprüfung. Die Prüfkomponente NetSpell ist hier nicht erhältlich; kein Teil
''' des Programms ruft ein Mitglied dieser Klasse auf, daher ist sie leer.
''' </summary>
Public Class Rechtschreib
End Class
