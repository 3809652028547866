# clip.py: the program's own image logic, run by Form1's 画像切出し through extract.bat from
# %USERPROFILE%\.spyder-py3 (here stubs/userprofile/.spyder-py3).
# usage: clip.py PHOTO ANGLE LOWH HIGHH LOWV HIGHV
# Cuts four square perspective views (fore, right, rear, left; 90 degree field of view) out of
# an equirectangular 360 degree photo, each tilted by ANGLE (negative looks down), and writes
# each view with its vegetation image (hue LOWH-HIGHH degrees kept, the rest black) and its soil
# image (HSV value LOWV-HIGHV kept) to <photo folder>/tmpfiles/<name>_N.jpg, _N_veg.jpg and
# _N_soil.jpg. evalVRimage.py imports clip, which does all of this for one photo.
import os
import sys

import cv2
import numpy as np

HEADINGS = (0, 90, 180, 270)  # 1 fore, 2 right, 3 rear, 4 left


def read(path):
    return cv2.imdecode(np.fromfile(path, np.uint8), cv2.IMREAD_COLOR)


def write(path, img):
    cv2.imencode(".jpg", img)[1].tofile(path)


def views(photo, angle):
    """The four views, square with a side of half the photo's height."""
    height, width = photo.shape[:2]
    side = height // 2
    # Each view pixel's ray, with X right, Y up and Z ahead; tan(45 degrees) = 1 at the edges.
    grid = (np.arange(side, dtype=np.float64) + 0.5) / side * 2 - 1
    x, y = np.meshgrid(grid, -grid)
    z = np.ones_like(x)
    tilt = np.radians(angle)
    y, z = y * np.cos(tilt) + z * np.sin(tilt), z * np.cos(tilt) - y * np.sin(tilt)
    result = []
    for heading in np.radians(HEADINGS):
        xh = x * np.cos(heading) + z * np.sin(heading)
        zh = z * np.cos(heading) - x * np.sin(heading)
        lon = np.arctan2(xh, zh)
        lat = np.arctan2(y, np.hypot(xh, zh))
        mapx = (width / 2 + lon / (2 * np.pi) * width - 0.5) % width
        mapy = np.clip(height / 2 - lat / np.pi * height - 0.5, 0, height - 1)
        result.append(cv2.remap(photo, mapx.astype(np.float32), mapy.astype(np.float32),
                                cv2.INTER_LINEAR, borderMode=cv2.BORDER_WRAP))
    return result


def inside(view, lower, upper):
    """Which pixels have H, S and V within lower-upper (OpenCV's 8-bit HSV, hue 0-180)."""
    hsv = cv2.cvtColor(view, cv2.COLOR_BGR2HSV)
    return np.all((hsv >= np.array(lower)) & (hsv <= np.array(upper)), axis=2)


def masked(view, keep):
    result = view.copy()
    result[~keep] = 0
    return result


def clip(path, angle, veg, soil, folder=None):
    """The views of a photo with their vegetation and soil pixels; written into folder if given."""
    name = os.path.splitext(os.path.basename(path))[0]
    result = []
    for number, view in enumerate(views(read(path), angle), 1):
        isveg, issoil = inside(view, *veg), inside(view, *soil)
        if folder is not None:
            base = os.path.join(folder, "%s_%d" % (name, number))
            write(base + ".jpg", view)
            write(base + "_veg.jpg", masked(view, isveg))
            write(base + "_soil.jpg", masked(view, issoil))
        result.append((view, isveg, issoil))
    return result


if __name__ == "__main__":
    photo = sys.argv[1]
    angle, lowh, highh, lowv, highv = (float(a) for a in sys.argv[2:7])
    clip(photo, angle, ((lowh / 2, 0, 0), (highh / 2, 255, 255)),
         ((0, 0, lowv), (255, 255, highv)), os.path.join(os.path.dirname(photo), "tmpfiles"))
