/* Stand-in of shell32's special-folder calls for this machine, where there is no Windows. An item
 * identifier list is a copy of the folder's path, allocated with malloc; CoTaskMemFree in
 * libole32.so frees it. The folders are the ones that Mono's Environment.GetFolderPath gives for
 * the same CSIDLs. */
#include <pwd.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

#define CSIDL_APPDATA 26
#define CSIDL_COMMON_APPDATA 35
#define E_INVALIDARG ((int)0x80070057)
#define E_OUTOFMEMORY ((int)0x8007000E)
#define MAX_PATH 260

static const char *home(void)
{
    const char *home = getenv("HOME");
    struct passwd *user;
    if (home != NULL && *home != '\0')
        return home;
    user = getpwuid(getuid());
    return user != NULL ? user->pw_dir : "";
}

int SHGetSpecialFolderLocation(void *owner, int folder, char **id_list)
{
    char path[4096];
    const char *config = getenv("XDG_CONFIG_HOME");
    char *memory;
    (void)owner;
    switch (folder) {
    case CSIDL_APPDATA:
        if (config != NULL && *config != '\0')
            snprintf(path, sizeof path, "%s", config);
        else
            snprintf(path, sizeof path, "%s/.config", home());
        break;
    case CSIDL_COMMON_APPDATA:
        snprintf(path, sizeof path, "/usr/share");
        break;
    default:
        return E_INVALIDARG;
    }
    memory = strdup(path);
    if (memory == NULL)
        return E_OUTOFMEMORY;
    *id_list = memory;
    return 0;
}

int SHGetPathFromIDListA(const char *id_list, char *path)
{
    if (id_list == NULL || path == NULL || strlen(id_list) >= MAX_PATH)
        return 0;
    strcpy(path, id_list);
    return 1;
}
