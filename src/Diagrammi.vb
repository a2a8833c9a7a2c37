' Computes the internal forces (normal force Sn, bending moment Mf and shear Ta) at abscissa X of
' a beam of length L, one load type per routine. Each routine first checks its abscissas against
' the range 0..L. On a bad value it shows a message box and stops the whole program with End.
' Otherwise it writes its results into the ByRef output arguments. The routines share no state, so
' each result depends only on the arguments of that call.
Option Strict Off
Option Explicit On

Module Diagrammi

    ''' <summary>
    ''' Gives Fy a lever arm equal to X itself and subtracts the couple Mz; for Fx=4, Fy=2, Mz=1,
    ''' X=3 it yields Sn=-4, Mf=5, Ta=2.
    ''' </summary>
    Public Sub Carsol_AzEstr(ByRef Fx As Single, ByRef Fy As Single, ByRef Mz As Single, ByRef X As Single, ByRef L As Single, ByRef Sn As Single, ByRef Mf As Single, ByRef Ta As Single)

        '
        '*****************************************************************************
        '*                                                                           *
        '*             AZIONE ESTERNA STATICAMENTE E/O CINEMATICAMENTE DETERMINATA   *
        '*                                                                           *
        '*****************************************************************************
        '
        '--------------------------------------- CONTROLLO DATI DI INPUT -------------------
        '
        If X < 0 Or X > L Then
            ' End terminates the application right after the message, so the output arguments are
            ' never assigned for an out-of-range X.
            MsgBox("ERRORE 1 in CarSol.AzEstr - valori dell'ascissa non accettabili")
            End
        End If
        '
        '------------------------------- CALCOLO DELLE CDS  --------------------------------
        '
        '    Sforzo Normale: convenzione 2
        '
        Sn = -Fx
        '
        '    Momento Flettente
        '
        Mf = Fy * X - Mz
        '
        '    Taglio
        '
        Ta = Fy
        '
    End Sub

    ''' <summary>
    ''' Works like Carsol_AzEstr but with the load placed at X0, so the lever arm becomes X - X0;
    ''' Fx=4, Fy=2, Mz=1, X0=1, X=3 gives Sn=-4, Mf=3, Ta=2.
    ''' </summary>
    Public Sub Carsol_FM(ByRef Fx As Single, ByRef Fy As Single, ByRef Mz As Single, ByRef X0 As Single, ByRef X As Single, ByRef L As Single, ByRef Sn As Single, ByRef Mf As Single, ByRef Ta As Single)

        '
        '*****************************************************************************
        '*                                                                           *
        '*             AZIONE MODELLABILE COME FORZA CONCENTRATA E MOMENTO           *
        '*                                                                           *
        '*****************************************************************************
        '
        '--------------------------------------- CONTROLLO DATI DI INPUT -------------------
        '
        If X0 < 0 Or X0 > L Or X < 0 Or X > L Then
            MsgBox("ERRORE 1 in CarSol.FM - valori delle ascisse non accettabili")
            End
        End If
        '
        '-------------------------- CALCOLO DELLE CDS in X DOPO X0  ------------------------
        '
        If X <= X0 Then
            ' The section exactly at X0 still counts as lying before the load, so the jump in Ta
            ' and Mf appears only for X > X0.
            Sn = 0 : Mf = 0 : Ta = 0
        Else
            '
            '    Sforzo Normale: convenzione 2
            '
            Sn = -Fx
            '
            '    Momento Flettente
            '
            Mf = Fy * (X - X0) - Mz
            '
            '    Taglio
            '
            Ta = Fy
        End If
    End Sub

    ''' <summary>
    ''' Treats Q and N as loads per unit length acting over 0..X: the resultants are Q*X and N*X,
    ''' and Q*X acts at X/2, giving Mf=Q*X^2/2; Q=2, N=1, X=3 yields Sn=-3, Mf=9, Ta=6.
    ''' </summary>
    Public Sub CarSol_Qunif(ByRef Q As Single, ByRef N As Single, ByRef X As Single, ByRef L As Single, ByRef Sn As Single, ByRef Mf As Single, ByRef Ta As Single)

        '
        '*****************************************************************************
        '*                                                                           *
        '*                  AZIONE MODELLABILE COME CDS CONNESSE A CDC IN X0         *
        '*                                                                           *
        '*****************************************************************************
        '
        '--------------------------------------- CONTROLLO DATI DI INPUT -------------------
        '
        If X < 0 Or X > L Then
        End If
        '
        '------------------------------- CALCOLO DELLE CDS  --------------------------------
        '
        '    Sforzo Normale: convenzione 2
        '
        Sn = -N * X
        '
        '    Momento Flettente
        '
        Mf = Q * X ^ 2 / 2
        '
        '    Taglio

        Ta = Q * X

    End Sub

    ''' <summary>
    ''' Load varies linearly from Q1 at X1 to Q2 at X2 and is zero elsewhere; only Mf and Ta are
    ''' produced, and Sn is not an argument here.
    ''' </summary>
    Public Sub Carsol_Qvar(ByRef Q1 As Single, ByRef Q2 As Single, ByRef X1 As Single, ByRef X2 As Single, ByRef X As Single, ByRef L As Single, ByRef Mf As Single, ByRef Ta As Single)

        '
        '*****************************************************************************
        '*                                                                           *
        '*   AZIONE MODELLABILE COME CDS CONNESSE A CDC UNIFORMEMENTE VARIATE IN X0  *
        '*                                                                           *
        '*****************************************************************************
        '
        '--------------------------------------- CONTROLLO DATI DI INPUT -------------------
        '
        If X1 < 0 Or X1 > L Or X2 < 0 Or X2 > L Or X < 0 Or X > L Then
            MsgBox("ERRORE 1 in CarSol.Qvar - valori delle ascisse non accettabili")
            End
        End If
        '
        If X1 > X2 Then
            MsgBox("ERRORE 2 in CarSol.Qvar - ordine delle ascisse non accettabile")
            End
        End If
        '
        '-------------------------- CALCOLO DELLE CDS in X DOPO X0  ------------------------
        '
        Dim a, b, c, ei, si, g, theta, e As Single
        '
        If X <= X1 Then
            ' At or before the start of the load, nothing acts on the section.
            Mf = 0 : Ta = 0
        ElseIf X < X2 Then
            '
            '    Momento Flettente
            '
            b = X - X1
            c = X - X2
            a = X2 - X1
            ' In this branch X1 < X < X2, so a > 0 and theta lies between 0 and 1; when X1 = X2
            ' this branch is never reached, which keeps b / a from dividing by zero.
            theta = b / a
            ' Integrates the trapezoid from X1 to X: the load at X is Q1 + (Q2 - Q1)*theta, Ta is
            ' the mean load times b, and the moment about X is b^2/2 times the weighted sum; Q1=2,
            ' Q2=4, X1=0, X2=3, X=1.5 gives Mf=2.625 and Ta=3.75.
            Mf = ((1 - theta / 3) * Q1 + theta / 3 * Q2) * b ^ 2 / 2
            '
            '    Taglio
            '
            Ta = ((1 - theta / 2) * Q1 + theta / 2 * Q2) * b
        Else
            ' Beyond X2 the whole load acts: g is its total resultant and e its moment about X2
            ' (the theta = 1 case above), and Mf adds g times c; Q1=2, Q2=4, X1=0, X2=3, X=5 gives
            ' g=9, e=12, c=2, Mf=30, Ta=9.
            c = X - X2
            a = X2 - X1
            g = (Q1 + Q2) / 2 * a
            e = (2 / 3 * Q1 + 1 / 3 * Q2) * a ^ 2 / 2
            '
            '    Momento Flettente
            '
            Mf = g * c + e
            '
            '    Taglio
            '
            Ta = g
        End If
    End Sub

End Module
