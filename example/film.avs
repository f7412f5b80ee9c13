MPEG2Source("example/film.d2v")
# Red264 example: the source above is found from the project's root folder, where Red264 starts.
Crop(0, 0, 0, 0)
LanczosResize(720, 576)
ConvertToYV12()
#
#
#
#
#
#
#
#
#
# Frames = 90000
