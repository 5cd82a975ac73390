// Stand-in for the shader file m_common_dx9.h.
