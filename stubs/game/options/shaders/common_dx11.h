// Stand-in for the shader file common_dx11.h.
