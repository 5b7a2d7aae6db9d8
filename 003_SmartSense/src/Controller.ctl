// Gesture actions: one block a gesture, g_Name(){command(parameter);...}
// Lines are joined before parsing, so every command ends with ";".
g_Phone(){showphoneui();}
g_Circle(){speak(circle);}
g_Square(){saveimage();}
g_Check(){key(enter);}
g_Kboard0(){switchkboardpop();}
g_Triangle(){gamemodeon();}
