/* Stands in for the Windows API functions of kernel32.dll that Form2 declares, over POSIX calls.
 * A handle is a file descriptor and -1 is INVALID_HANDLE_VALUE. Mono passes the file name of
 * CreateFileW (declared Auto) as UTF-8. A file here has one stream: BackupRead shows its data as
 * stream 1 with no name, behind a 20-byte header, and the context holds the position in that. */
#include <fcntl.h>
#include <stdint.h>
#include <string.h>
#include <sys/file.h>
#include <sys/stat.h>
#include <unistd.h>

#define GENERIC_READ 0x80000000u
#define GENERIC_WRITE 0x40000000u
#define TRUNCATE_EXISTING 5
#define HEADER_SIZE 20

intptr_t CreateFileW(const char *name, uint32_t access, int share, void *security, int disposition, int flags, void *template_file)
{
    int mode = (access & GENERIC_READ) && (access & GENERIC_WRITE) ? O_RDWR : (access & GENERIC_WRITE) ? O_WRONLY : O_RDONLY;
    int fd = open(name, mode | (disposition == TRUNCATE_EXISTING ? O_TRUNC : 0));
    /* Share mode 0 opens the file for this handle alone. */
    if (fd >= 0 && share == 0 && flock(fd, LOCK_EX | LOCK_NB) != 0) {
        close(fd);
        return -1;
    }
    return fd;
}

int WriteFile(intptr_t file, const void *buffer, int count, int *written, void *overlapped)
{
    ssize_t done = write((int)file, buffer, count);
    *written = done < 0 ? 0 : (int)done;
    return done == count;
}

int FlushFileBuffers(intptr_t file)
{
    return fsync((int)file) == 0;
}

int SetFilePointer(intptr_t file, int low, int *high, int method)
{
    off_t target = high ? (off_t)(((uint64_t)(uint32_t)*high << 32) | (uint32_t)low) : low;
    off_t done = lseek((int)file, target, method);
    if (high)
        *high = done < 0 ? -1 : (int)(done >> 32);
    return done < 0 ? -1 : (int)(uint32_t)done;
}

int CloseHandle(intptr_t file)
{
    return close((int)file) == 0;
}

static off_t stream_size(intptr_t file)
{
    struct stat info;
    return fstat((int)file, &info) == 0 ? info.st_size : 0;
}

int BackupRead(intptr_t file, uint8_t *buffer, int count, int *read_count, int abort, int security, uint32_t *context)
{
    off_t size = stream_size(file);
    off_t total = HEADER_SIZE + size;
    uint32_t header[5] = {1, 0, (uint32_t)size, (uint32_t)((uint64_t)size >> 32), 0};
    int done = 0;
    *read_count = 0;
    if (abort) {
        *context = 0;
        return 1;
    }
    while (done < count && *context < total) {
        if (*context < HEADER_SIZE) {
            int part = HEADER_SIZE - *context < count - done ? HEADER_SIZE - *context : count - done;
            memcpy(buffer + done, (uint8_t *)header + *context, part);
            done += part;
            *context += part;
        } else {
            ssize_t part = pread((int)file, buffer + done, count - done, *context - HEADER_SIZE);
            if (part <= 0)
                break;
            done += part;
            *context += part;
        }
    }
    *read_count = done;
    return 1;
}

int BackupSeek(intptr_t file, int low, int high, int *seeked_low, int *seeked_high, uint32_t *context)
{
    uint64_t wanted = ((uint64_t)(uint32_t)high << 32) | (uint32_t)low;
    uint64_t left = HEADER_SIZE + stream_size(file) - *context;
    uint64_t moved = wanted < left ? wanted : left;
    *context += (uint32_t)moved;
    *seeked_low = (int)(uint32_t)moved;
    *seeked_high = (int)(moved >> 32);
    return moved == wanted;
}
