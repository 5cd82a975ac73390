// Stand-in for the shader file common_dx9.h.
