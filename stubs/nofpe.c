/* Stand-in for gfortran's _gfortran_set_fpe: traps no floating-point fault (preloaded by xfoil.exe). */
void _gfortran_set_fpe(int flags) { (void) flags; }
