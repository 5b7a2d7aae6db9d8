// Gesture actions while GameMode is on: steering gestures press the arrow keys.
g_SteerLeft(){key(left);}
g_SteerRight(){key(right);}
g_SteerStraight(){key(up);}
g_Enter(){key(enter);}
g_Triangle(){gamemodeoff();}
