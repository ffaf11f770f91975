/* Stand-in for the camera preview SDK HikDvrPreviewConfigLib.dll, for Mono on Linux: a device
 * SDK that is not rebuilt here. It shows no video; each entry the program calls only reports
 * success (0), as its callers in FrmMain expect. Mapped by src/app.config. */
#include <stdint.h>

int Init(void)
{
    return 0;
}

int PreviewConfig(const char *ip, int previewMode, const int *channel, const char *userName,
                  const char *password, uint16_t port)
{
    return 0;
}

int StartNetPreview(intptr_t handle, int previewMode, const char *ip, const int *channel,
                    const char *userName, const char *password, uint16_t port)
{
    return 0;
}

int StopNetPreview(intptr_t handle)
{
    return 0;
}
